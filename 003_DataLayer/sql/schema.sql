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
  OrderNo INT, CustNo INT, OrderType VARCHAR(30), OrderDate DATETIME, DateReceived DATETIME NULL,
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

-- users (PWR holds the access card number), their departments and notes (issue 8)
CREATE TABLE tblusers (
  AutoID INT AUTO_INCREMENT PRIMARY KEY,
  Username VARCHAR(15), PWR DOUBLE NULL, SecurityCode INT NOT NULL DEFAULT 0, Discount DECIMAL(10,2),
  SuppressInLists INT NOT NULL DEFAULT 0, HourlyPay DECIMAL(10,2), FullName VARCHAR(30), Commission DECIMAL(10,2),
  AccountStatus VARCHAR(10), Manage TINYINT(1) NOT NULL DEFAULT 0, MinInterval INT, ClockInComment VARCHAR(300),
  ClockOutComment VARCHAR(300), VacPercent DECIMAL(10,2), VacPay DECIMAL(10,2), DaysReqVac DECIMAL(10,2),
  DaysReqSick DECIMAL(10,2), AutoPrintTCIn TINYINT(1) NOT NULL DEFAULT 0, AutoPrintTCOut TINYINT(1) NOT NULL DEFAULT 0,
  LastVac DATE NULL, LastSick DATE NULL, TCOver INT, DefaultDepartment VARCHAR(20),
  Restricted TINYINT(1) NOT NULL DEFAULT 0, Salt INT, Hash VARCHAR(255), SrvRate DECIMAL(10,2), Email VARCHAR(75),
  AutoTC TINYINT(1) NOT NULL DEFAULT 0, Img VARCHAR(255), ODDiscount DECIMAL(10,2), ActiveColor VARCHAR(8)
);

CREATE TABLE tbluserdepts (
  AutoID INT AUTO_INCREMENT PRIMARY KEY,
  UserID INT NOT NULL, Department VARCHAR(20), Rate DECIMAL(10,2) NULL
);

CREATE TABLE tblnotes (
  AutoID INT AUTO_INCREMENT PRIMARY KEY,
  Tag VARCHAR(30), Type VARCHAR(2), RefID INT, Notes LONGTEXT, DteR DATETIME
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

-- issue 9: error lists are events of type Error from the Online or SP module; partial is the
-- latest 100.
CREATE PROCEDURE usp_SelectEventsOnlineErrors()
BEGIN
  SELECT * FROM tblevents WHERE EventType = 'Error' AND Module = 'Online' ORDER BY TransDate DESC, AutoID DESC;
END //

CREATE PROCEDURE usp_SelectEventsSPErr()
BEGIN
  SELECT * FROM tblevents WHERE EventType = 'Error' AND Module = 'SP' ORDER BY TransDate DESC, AutoID DESC;
END //

CREATE PROCEDURE usp_SelectEventsPartial()
BEGIN
  SELECT * FROM tblevents ORDER BY TransDate DESC, AutoID DESC LIMIT 100;
END //

CREATE PROCEDURE usp_SelectEventsByModule(imod VARCHAR(20))
BEGIN
  SELECT * FROM tblevents WHERE Module = imod ORDER BY TransDate DESC, AutoID DESC;
END //

CREATE PROCEDURE usp_SelectEventsByEventType(evtType VARCHAR(20))
BEGIN
  SELECT * FROM tblevents WHERE EventType = evtType ORDER BY TransDate DESC, AutoID DESC;
END //

CREATE PROCEDURE usp_SelectEventTypesByModule(imod VARCHAR(20))
BEGIN
  SELECT DISTINCT EventType FROM tblevents WHERE Module = imod ORDER BY EventType;
END //

CREATE PROCEDURE usp_SelectModulesByEventType(evtType VARCHAR(20))
BEGIN
  SELECT DISTINCT Module FROM tblevents WHERE EventType = evtType ORDER BY Module;
END //

CREATE PROCEDURE usp_DeleteEvent(id INT)
BEGIN
  DELETE FROM tblevents WHERE AutoID = id;
END //

CREATE PROCEDURE usp_DeleteEvents()
BEGIN
  DELETE FROM tblevents;
END //

-- ---------------------------------------------------------------- order procedures (issues 3, 4, 5, 9)
-- issue 9
CREATE PROCEDURE usp_SelectOrdersByPhoneNumber(pn VARCHAR(20))
BEGIN
  SELECT * FROM tblorders WHERE Phone = pn ORDER BY OrderDate DESC;
END //

CREATE PROCEDURE usp_SelectOrdersByDate(iOrderDate DATE)
BEGIN
  SELECT * FROM tblorders WHERE OrderDate >= iOrderDate AND OrderDate < iOrderDate + INTERVAL 1 DAY ORDER BY OrderDate;
END //

CREATE PROCEDURE usp_SelectOrdersByCust(iCustNo INT)
BEGIN
  SELECT * FROM tblorders WHERE CustNo = iCustNo ORDER BY OrderDate DESC;
END //

CREATE PROCEDURE usp_SelectClosedOrders24()
BEGIN
  SELECT * FROM tblorders WHERE DateClosed >= NOW() - INTERVAL 24 HOUR ORDER BY DateClosed DESC;
END //

CREATE PROCEDURE usp_SelectDshSalesOrdOpen()
BEGIN
  SELECT * FROM tblorders WHERE DateClosed IS NULL AND OrdStatus <> 'Cancelled' ORDER BY OrderDate;
END //

CREATE PROCEDURE usp_UpdateOrderStatus(iAutoID INT, iStatus VARCHAR(20))
BEGIN
  UPDATE tblorders SET OrdStatus = iStatus, LastEdited = NOW() WHERE AutoID = iAutoID;
END //

CREATE PROCEDURE usp_UpdateDateRec(iAutoID INT)
BEGIN
  UPDATE tblorders SET DateReceived = NOW() WHERE AutoID = iAutoID;
END //

-- The store's side: its order, by OrderNo, was cancelled by a third party; marked acknowledged too.
CREATE PROCEDURE usp_UpdateOrderDNSCancel3P(iOrderNo INT)
BEGIN
  UPDATE tblorders SET OrdStatus = 'Cancelled', Ack = 1, DateAcknowledged = NOW(), LastEdited = NOW() WHERE OrderNo = iOrderNo;
END //

-- ---------------------------------------------------------------- analytics procedures (issue 3)

-- ---------------------------------------------------------------- user procedures (issue 8)

DELIMITER ;
