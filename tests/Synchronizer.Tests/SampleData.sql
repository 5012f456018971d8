-- Test data: a service contract BDE with a nested contract line, mapped (BOLBOR) onto two target
-- tables, with an enum and a date field. Loaded after db/schema.sql; safe to load again.
DROP TABLE IF EXISTS SCONTRACT;
DROP TABLE IF EXISTS SCONTRACTLINE;
CREATE TABLE SCONTRACT (COMP INT, CONTRACT VARCHAR(20), DSCA VARCHAR(60), STAT INT, STDT DATETIME, upd_flag INT);
CREATE TABLE SCONTRACTLINE (COMP INT, CONTRACT VARCHAR(20), LINE INT, ITEM VARCHAR(40), upd_flag INT);

DELETE FROM tsparameters;
INSERT INTO tsparameters (COMP, backendversion) VALUES (100, 6);

DELETE FROM tsERPBDEDBMAPLN;
INSERT INTO tsERPBDEDBMAPLN (implementationType, BDEXMLTagName, BDEFieldName, DBTableName, DBFieldName, PK, datatype, BDEdatatype) VALUES
 ('BOLBOR', 'ServiceContract', 'contract', 'SCONTRACT', 'CONTRACT', 1, 'String', 'String'),
 ('BOLBOR', 'ServiceContract', 'description', 'SCONTRACT', 'DSCA', 0, 'String', 'String'),
 ('BOLBOR', 'ServiceContract', 'status', 'SCONTRACT', 'STAT', 0, 'Enum', 'Enum'),
 ('COMMON', 'ServiceContract', 'startDate', 'SCONTRACT', 'STDT', 0, 'Date', 'Date'),
 ('BOLBOR', 'ServiceContractLine', 'contract', 'SCONTRACTLINE', 'CONTRACT', 1, 'String', 'String'),
 ('BOLBOR', 'ServiceContractLine', 'line', 'SCONTRACTLINE', 'LINE', 1, 'Number', 'Number'),
 ('BOLBOR', 'ServiceContractLine', 'item', 'SCONTRACTLINE', 'ITEM', 0, 'String', 'String'),
 ('BStudio', 'ServiceContract', 'contract', 'SCONTRACT', 'CONTRACT', 1, 'String', 'String');

DELETE FROM tsERPDBENUMLN;
INSERT INTO tsERPDBENUMLN (TABLENAME, FIELDNAME, ERPENUMNAME, ERPENUMVALUE) VALUES
 ('SCONTRACT', 'STAT', 'free', 1),
 ('SCONTRACT', 'STAT', 'active', 2),
 ('SCONTRACT', 'STAT', 'closed', 3);

DELETE FROM tstables;
INSERT INTO tstables (tablename, ERPTableIDBOLBOR, BDENameBOLBOR, ERPTableIDBStudio, BDENameBStudio) VALUES
 ('SCONTRACT', 'ServiceContract', 'ServiceContract', 'ServiceContract', 'ServiceContract'),
 ('SCONTRACTLINE', 'ServiceContract', 'ServiceContract', 'ServiceContract', 'ServiceContract');
