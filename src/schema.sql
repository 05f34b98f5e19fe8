CREATE DATABASE IF NOT EXISTS telranorTesterDB;
USE telranorTesterDB;

CREATE TABLE IF NOT EXISTS telranorCartridgeTbl (
    TestStep VARCHAR(16),
    PV_SN VARCHAR(64),
    PV_Date DATE,
    PV_Frequency VARCHAR(32),
    PV_Impedance VARCHAR(32),
    PV_Capacitance VARCHAR(32),
    PV_Resistance VARCHAR(32)
);

CREATE TABLE IF NOT EXISTS jomtCartridgeTbl (
    PV_SN VARCHAR(64),
    QC_DateTime DATETIME,
    QC_Current VARCHAR(32)
);
