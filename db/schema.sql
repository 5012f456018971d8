-- Tables the synchronizer's message library (SynchronizerDataCopyLN), the data copy request
-- (SyncRequestManager, BDEDataCopyRequest) and jalviDor read and write. MariaDB; the code runs
-- its statements through ODBC with sql_mode=ORACLE (ldbp=2). Safe to load again.

-- Company number and back-end version of the satellite database (first row only is read).
CREATE TABLE IF NOT EXISTS tsparameters (
    COMP INT NOT NULL,
    backendversion INT NOT NULL
);

-- Mapping of ERP BDE fields (XML tag + field) to database columns, per implementation type
-- (BOLBOR, BStudio or COMMON). PK: 0 none, 1 primary key, 2 reference key, 3 duplicate field.
CREATE TABLE IF NOT EXISTS tsERPBDEDBMAPLN (
    implementationType VARCHAR(10) NOT NULL,
    BDEXMLTagName VARCHAR(100) NOT NULL,
    BDEFieldName VARCHAR(100) NOT NULL,
    DBTableName VARCHAR(100),
    DBFieldName VARCHAR(100),
    PK INT NOT NULL DEFAULT 0,
    datatype VARCHAR(20),
    BDEdatatype VARCHAR(20)
);

-- ERP enum names and the values stored for them, per database column.
CREATE TABLE IF NOT EXISTS tsERPDBENUMLN (
    TABLENAME VARCHAR(100) NOT NULL,
    FIELDNAME VARCHAR(100) NOT NULL,
    ERPENUMNAME VARCHAR(100) NOT NULL,
    ERPENUMVALUE INT NOT NULL
);

-- Synchronized tables: their BDE and ERP table id per implementation type, last update time
-- (lutm) and last full load (LastPL).
CREATE TABLE IF NOT EXISTS tstables (
    tablename VARCHAR(100) NOT NULL,
    ERPTableIDBOLBOR VARCHAR(100),
    BDENameBOLBOR VARCHAR(100),
    ERPTableIDBStudio VARCHAR(100),
    BDENameBStudio VARCHAR(100),
    lutm DATETIME,
    LastPL DATETIME
);

-- Satellite tables by ERP table id per implementation type.
CREATE TABLE IF NOT EXISTS tatables (
    TableName VARCHAR(100) NOT NULL,
    ERPTableidBOLBOR VARCHAR(100),
    ERPTableidBStudio VARCHAR(100)
);

-- Business components per table and product, with their publisher (merge and split).
CREATE TABLE IF NOT EXISTS S3BCDETAILS (
    tableid INT NOT NULL,
    productID VARCHAR(10) NOT NULL,
    BCname VARCHAR(100),
    publisherBC VARCHAR(100)
);

-- MariaDB has no to_date; the code's Oracle-mode statements call to_date(text, format) with text
-- in the format 'yyyy-mm-dd hh24:mi:ss' (or its date part alone).
CREATE FUNCTION IF NOT EXISTS to_date(s VARCHAR(40), f VARCHAR(40)) RETURNS DATETIME
    RETURN STR_TO_DATE(s, '%Y-%m-%d %H:%i:%s');
