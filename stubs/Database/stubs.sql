-- Tables that the stand-ins of the maker's libraries read: accounting accounts, agents,
-- branches, cost centres (MNAccounting), security levels (HSSecurity) and attachments.
CREATE SCHEMA IF NOT EXISTS dbo;

CREATE TABLE acBranch (ID uuid PRIMARY KEY, Code varchar(20) NOT NULL, NameA varchar(100), NameE varchar(100));
CREATE TABLE acCostCenter (ID uuid PRIMARY KEY, Code varchar(20) NOT NULL, NameA varchar(100), NameE varchar(100));
CREATE TABLE dbo.Acc (ID uuid PRIMARY KEY, Code varchar(20) NOT NULL, NameA varchar(100), NameE varchar(100));
CREATE TABLE acAgent (ID uuid PRIMARY KEY, Acc_ID uuid NOT NULL REFERENCES dbo.Acc (ID), NameA varchar(100), NameE varchar(100));
CREATE VIEW vAgent AS SELECT ID AS agnID, Acc_ID AS agnAcc_ID, NameA AS agnNameA, NameE AS agnNameE, coalesce(NameA, NameE) AS agnNameAE FROM acAgent;
CREATE TABLE seSecurityLevel (Level int PRIMARY KEY, Name varchar(50) NOT NULL);
INSERT INTO seSecurityLevel VALUES (1, 'عام'), (2, 'خاص'), (3, 'سري');
CREATE TABLE seAttachment (ID uuid PRIMARY KEY, TableName varchar(100) NOT NULL, Row_ID uuid NOT NULL, FileName varchar(260) NOT NULL, Content bytea);
