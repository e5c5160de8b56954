-- The program's MariaDB/MySQL database (DatabaseOption.txt type 2). Table and column names keep
-- the casing the forms use. Run as root: mysql -uroot < src/Data/schema.sql
CREATE DATABASE IF NOT EXISTS zendavio CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE USER IF NOT EXISTS 'zendavio'@'localhost' IDENTIFIED BY 'zendavio';
CREATE USER IF NOT EXISTS 'zendavio'@'127.0.0.1' IDENTIFIED BY 'zendavio';
GRANT ALL PRIVILEGES ON zendavio.* TO 'zendavio'@'localhost';
GRANT ALL PRIVILEGES ON zendavio.* TO 'zendavio'@'127.0.0.1';
USE zendavio;

DROP VIEW IF EXISTS View_sale;
DROP TABLE IF EXISTS Company, Docno, Salehead, Saledetail, Arcode, Stcode, Permission;

CREATE TABLE Company (
  Companyname VARCHAR(200) NOT NULL DEFAULT '',
  Companyshortname VARCHAR(50) NOT NULL DEFAULT '',
  Companyaddr1 VARCHAR(200) NOT NULL DEFAULT '',
  Companyaddr2 VARCHAR(200) NOT NULL DEFAULT '',
  Companytel VARCHAR(50) NOT NULL DEFAULT '',
  Companyfax VARCHAR(50) NOT NULL DEFAULT '',
  Companymail VARCHAR(100) NOT NULL DEFAULT '',
  Companyweb VARCHAR(100) NOT NULL DEFAULT '',
  Companytax VARCHAR(50) NOT NULL DEFAULT '',
  Companyreg VARCHAR(50) NOT NULL DEFAULT '',
  Settax VARCHAR(1) NOT NULL DEFAULT '1',
  Taxrate DECIMAL(5,2) NOT NULL DEFAULT 7
);

CREATE TABLE Docno (
  Saledocrun INT NOT NULL DEFAULT 0
);

CREATE TABLE Salehead (
  Docno VARCHAR(30) NOT NULL PRIMARY KEY,
  Refdoc VARCHAR(50) NOT NULL DEFAULT '',
  Days DATE,
  Times VARCHAR(8) NOT NULL DEFAULT '',
  Arcode VARCHAR(30) NOT NULL DEFAULT '',
  Artitle VARCHAR(50) NOT NULL DEFAULT '',
  Arname VARCHAR(200) NOT NULL DEFAULT '',
  Araddr1 VARCHAR(200) NOT NULL DEFAULT '',
  Araddr2 VARCHAR(200) NOT NULL DEFAULT '',
  Aremail VARCHAR(150) NOT NULL DEFAULT '',
  Artel VARCHAR(100) NOT NULL DEFAULT '',
  Arfax VARCHAR(100) NOT NULL DEFAULT '',
  Artaxid VARCHAR(50) NOT NULL DEFAULT '',
  Arbranchcode VARCHAR(30) NOT NULL DEFAULT '',
  Saletype VARCHAR(1) NOT NULL DEFAULT '1',
  Dateline DATE,
  Sendday DATE,
  Taxtype VARCHAR(1) NOT NULL DEFAULT '1',
  Taxrate DECIMAL(5,2) NOT NULL DEFAULT 0,
  Totalamount DECIMAL(15,2) NOT NULL DEFAULT 0,
  Totalreducepercent DECIMAL(7,2) NOT NULL DEFAULT 0,
  Totalreducemoney DECIMAL(15,2) NOT NULL DEFAULT 0,
  Totalall DECIMAL(15,2) NOT NULL DEFAULT 0,
  Totaltrade DECIMAL(15,2) NOT NULL DEFAULT 0,
  Totaltax DECIMAL(15,2) NOT NULL DEFAULT 0,
  Comments VARCHAR(255) NOT NULL DEFAULT ''
);

CREATE TABLE Saledetail (
  Docno VARCHAR(30) NOT NULL,
  Item INT NOT NULL,
  Stcode VARCHAR(30) NOT NULL DEFAULT '',
  Stdes VARCHAR(200) NOT NULL DEFAULT '',
  Usecount VARCHAR(150) NOT NULL DEFAULT '',
  Quan DECIMAL(15,2) DEFAULT 0,
  Price DECIMAL(15,2) DEFAULT 0,
  Sumprice DECIMAL(15,2) DEFAULT 0,
  Reduceitempercent DECIMAL(7,2) DEFAULT 0,
  Reduceitemmoney DECIMAL(15,2) DEFAULT 0,
  Amount DECIMAL(15,2) DEFAULT 0,
  PRIMARY KEY (Docno, Item)
);

CREATE TABLE Arcode (
  Arcode VARCHAR(30) NOT NULL PRIMARY KEY,
  Artitle VARCHAR(50) NOT NULL DEFAULT '',
  Arname VARCHAR(200) NOT NULL DEFAULT '',
  Araddr1 VARCHAR(200) NOT NULL DEFAULT '',
  Araddr2 VARCHAR(200) NOT NULL DEFAULT '',
  Artel VARCHAR(100) NOT NULL DEFAULT '',
  Arfax VARCHAR(100) NOT NULL DEFAULT '',
  Armail VARCHAR(150) NOT NULL DEFAULT '',
  Artaxid VARCHAR(50) NOT NULL DEFAULT '',
  Arbranchcode VARCHAR(30) NOT NULL DEFAULT ''
);

CREATE TABLE Stcode (
  Stcode VARCHAR(30) NOT NULL PRIMARY KEY,
  Stdes VARCHAR(200) NOT NULL DEFAULT '',
  Price DECIMAL(15,2) NOT NULL DEFAULT 0,
  Usecount VARCHAR(150) NOT NULL DEFAULT ''
);

CREATE TABLE Permission (
  Usercode VARCHAR(30) NOT NULL,
  Formname VARCHAR(50) NOT NULL,
  Canopen VARCHAR(1) NOT NULL DEFAULT 'Y',
  Canprint VARCHAR(1) NOT NULL DEFAULT 'Y',
  Candesign VARCHAR(1) NOT NULL DEFAULT 'Y'
);

-- Each Salehead row joined with its Saledetail lines, as Frm_sale.PrintData reads it.
CREATE VIEW View_sale AS
  SELECT h.*, d.Item, d.Stcode, d.Stdes, d.Usecount, d.Quan, d.Price, d.Sumprice,
         d.Reduceitempercent, d.Reduceitemmoney, d.Amount
  FROM Salehead h JOIN Saledetail d ON d.Docno = h.Docno;

INSERT INTO Company VALUES ('บริษัท ตัวอย่าง จำกัด', 'ตย', 'เลขที่ 1/1 หมู่ 1 ตำบล ตัวอย่าง',
  'อำเภอ เมือง จังหวัดตัวอย่าง 10000', '000-000001', '000-000002', 'info@company.example',
  'http://www.company.example', '0 00 0 00000 0', '0000000000000', '1', 7);
INSERT INTO Docno VALUES (0);
