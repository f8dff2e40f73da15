-- GartaVan database: tables, stored procedures and the one company record.
-- Loaded by the start and test commands into an empty database (see README).
CREATE DATABASE IF NOT EXISTS gartavan;
USE gartavan;

-- ---------------------------------------------------------------- tables
CREATE TABLE tblcr (
  AutoID INT AUTO_INCREMENT PRIMARY KEY,
  NameEdit VARCHAR(100), City VARCHAR(50), Module VARCHAR(50), StoreID VARCHAR(20),
  OS VARCHAR(5), LastOCheck VARCHAR(30), Eml VARCHAR(100),
  SmtpServer VARCHAR(100), SmtpAuth TINYINT(1) NOT NULL DEFAULT 0, SmtpPort INT,
  SmtpUser VARCHAR(100), SmtpPass VARCHAR(100), SmtpReply VARCHAR(100), Audio VARCHAR(255)
);

CREATE TABLE tblorders (
  AutoID INT AUTO_INCREMENT PRIMARY KEY,
  OrderNo INT, OrderType VARCHAR(30), OrderDate DATETIME, DateReceived DATETIME NULL,
  DateAcknowledged DATETIME NULL, StoreID VARCHAR(20), FriendlyName VARCHAR(50),
  CompanyName VARCHAR(100), Firstname VARCHAR(50), Lastname VARCHAR(50), A1 VARCHAR(100),
  A2 VARCHAR(100), City VARCHAR(50), Sector VARCHAR(50), PC VARCHAR(10), Phone VARCHAR(20),
  PONo VARCHAR(30), Amount DECIMAL(10,2) NOT NULL DEFAULT 0, DeliveryFee DECIMAL(10,2) NOT NULL DEFAULT 0,
  Settled DECIMAL(10,2) NOT NULL DEFAULT 0, Ordernote TEXT, SReadNo INT, Conditions VARCHAR(50),
  OrdStatus VARCHAR(20) NOT NULL DEFAULT 'Open', Driver VARCHAR(50), Notes TEXT, LastEdited DATETIME NULL,
  Ack TINYINT(1) NOT NULL DEFAULT 0, IP VARCHAR(50), DBPort INT, DB VARCHAR(50),
  DateClosed DATETIME NULL, Flag TINYINT(1) NOT NULL DEFAULT 0
);

CREATE TABLE tblevents (
  AutoID INT AUTO_INCREMENT PRIMARY KEY,
  TransDate DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, EventType VARCHAR(20), Module VARCHAR(20),
  Event LONGTEXT, DeliveryNo INT NOT NULL DEFAULT 0, Machine VARCHAR(30),
  Acknowledged DATETIME NULL, AcknowledgedBy VARCHAR(50)
);

-- ---------------------------------------------------------------- company record
INSERT INTO tblcr (NameEdit, City, Module, StoreID, OS, LastOCheck, Eml, SmtpServer, SmtpAuth, SmtpPort, SmtpUser, SmtpPass, SmtpReply, Audio)
VALUES ('GartaVan Deliveries', 'Toronto', 'Delivery', '001', '', '', 'store@example.com', 'localhost', 0, 2525, '', '', 'store@example.com', '');

DELIMITER //

-- ---------------------------------------------------------------- company record procedures
CREATE PROCEDURE usp_SelectCR()
BEGIN
  SELECT * FROM tblcr ORDER BY AutoID LIMIT 1;
END //

CREATE PROCEDURE usp_UpdateEml(iServer VARCHAR(100), iAuth TINYINT(1), iPort INT, iUser VARCHAR(100), iPass VARCHAR(100), iReply VARCHAR(100))
BEGIN
  UPDATE tblcr SET SmtpServer = iServer, SmtpAuth = iAuth, SmtpPort = iPort, SmtpUser = iUser, SmtpPass = iPass, SmtpReply = iReply;
END //

CREATE PROCEDURE usp_UpdateAudio(iAudio VARCHAR(255))
BEGIN
  UPDATE tblcr SET Audio = iAudio;
END //

-- ---------------------------------------------------------------- event procedures
CREATE PROCEDURE usp_InsertEvent(iEventType VARCHAR(20), iModule VARCHAR(20), iEvent LONGTEXT, iDeliveryNo INT, iMachine VARCHAR(30))
BEGIN
  INSERT INTO tblevents (TransDate, EventType, Module, Event, DeliveryNo, Machine)
  VALUES (NOW(), iEventType, iModule, iEvent, iDeliveryNo, iMachine);
END //

-- ---------------------------------------------------------------- order procedures (issues 3, 4, 5, 9)

-- ---------------------------------------------------------------- analytics procedures (issue 3)

-- ---------------------------------------------------------------- user procedures (issue 8)

DELIMITER ;
