-- The tables that the summaries read (PostgreSQL standing in for SQL Server).
CREATE TABLE FKD (FKDID integer PRIMARY KEY, RQ date, GYS text, FKFS text, ZH text, JBR text, BM text, STATUS text);
CREATE TABLE RKD (RKDID integer PRIMARY KEY, RQ date, LX text, GYS text, CK text, JBR text, BM text, STATUS text);
CREATE TABLE GYS (MC text);
CREATE TABLE ZFFS (MC text);
CREATE TABLE ZHXX (MC text);
CREATE TABLE BM (MC text);
CREATE TABLE CK (MC text);
CREATE TABLE Employee (EmployeeName text);
