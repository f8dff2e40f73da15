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
  DateClosed DATETIME NULL, Flag TINYINT(1) NOT NULL DEFAULT 0,
  ExMin INT NOT NULL DEFAULT 0
);

CREATE TABLE tblevents (
  AutoID INT AUTO_INCREMENT PRIMARY KEY,
  TransDate DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, EventType VARCHAR(20), Module VARCHAR(20),
  Event LONGTEXT, DeliveryNo INT NOT NULL DEFAULT 0, Machine VARCHAR(30),
  Acknowledged DATETIME NULL, AcknowledgedBy VARCHAR(50)
);

-- users (PWR holds the access card number), their departments and notes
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

-- the dataset version shown on the analytics window
CREATE TABLE tblversion (Rel VARCHAR(20) NOT NULL);
INSERT INTO tblversion (Rel) VALUES ('1.0.0');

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

-- the event log, newest first
CREATE PROCEDURE usp_SelectEvents()
BEGIN
  SELECT AutoID, TransDate, EventType, Module, Event, DeliveryNo, Machine, Acknowledged, AcknowledgedBy FROM tblevents
  ORDER BY TransDate DESC, AutoID DESC;
END //

-- error lists are events of type Error from the Online or SP module; partial is the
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

-- ---------------------------------------------------------------- order procedures
-- the grid views, newest first: 1 open (not closed, not cancelled), 2 cancelled, 3 closed
-- (not cancelled), 4 flagged
CREATE PROCEDURE usp_SelectOrders(iMethod INT)
BEGIN
  SELECT AutoID, OrderNo, OrderType, OrderDate, DateReceived, DateAcknowledged, OrdStatus, StoreID, FriendlyName,
    CompanyName, Firstname, Lastname, A1, A2, City, PC, Phone, Amount, DeliveryFee, Settled, Conditions, Driver,
    Notes, SReadNo, LastEdited FROM tblorders
  WHERE CASE iMethod WHEN 1 THEN DateClosed IS NULL AND OrdStatus <> 'Cancelled' WHEN 2 THEN OrdStatus = 'Cancelled'
    WHEN 3 THEN DateClosed IS NOT NULL AND OrdStatus <> 'Cancelled' WHEN 4 THEN Flag = 1 ELSE FALSE END
  ORDER BY OrderDate DESC, AutoID DESC;
END //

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

-- the monitoring grids (open: not acknowledged; acknowledged: ReadyFor is the order time
-- plus the store's extra prep minutes ExMin), one ticket, the ticket update, closing, the store's
-- acknowledgement.
CREATE PROCEDURE usp_SelectOrdersForGridView()
BEGIN
  SELECT AutoID, OrderDate, OrderType, FriendlyName, A1, A2, City, Ack, OrdStatus FROM tblorders
  WHERE Ack = 0 AND DateClosed IS NULL ORDER BY OrderDate, AutoID;
END //

CREATE PROCEDURE usp_SelectOrdersForGridViewAck()
BEGIN
  SELECT AutoID, OrderType, OrderDate, OrderDate + INTERVAL ExMin MINUTE AS ReadyFor, ExMin, DateAcknowledged,
    FriendlyName, A1, A2, Driver, OrdStatus, Ack FROM tblorders
  WHERE Ack = 1 AND DateClosed IS NULL ORDER BY OrderDate, AutoID;
END //

CREATE PROCEDURE usp_SelectOrderByAutoID(iAutoID INT)
BEGIN
  SELECT * FROM tblorders WHERE AutoID = iAutoID;
END //

CREATE PROCEDURE usp_UpdateDelivery(iAutoID INT, iDriver VARCHAR(50), iNotes TEXT, iFlag TINYINT(1))
BEGIN
  UPDATE tblorders SET Driver = iDriver, Notes = iNotes, Flag = iFlag, LastEdited = NOW(), Ack = 1,
    DateAcknowledged = IFNULL(DateAcknowledged, NOW()) WHERE AutoID = iAutoID;
END //

CREATE PROCEDURE usp_UpdateOrderCancel(iAutoID INT)
BEGIN
  UPDATE tblorders SET OrdStatus = 'Cancelled', DateClosed = NOW(), LastEdited = NOW() WHERE AutoID = iAutoID;
END //

CREATE PROCEDURE usp_UpdateOrderAged(iAutoID INT)
BEGIN
  UPDATE tblorders SET DateClosed = NOW(), LastEdited = NOW() WHERE AutoID = iAutoID;
END //

CREATE PROCEDURE usp_UpdateOrderDNS(iOrderNo INT)
BEGIN
  UPDATE tblorders SET Ack = 1, DateAcknowledged = NOW(), LastEdited = NOW() WHERE OrderNo = iOrderNo;
END //

-- ---------------------------------------------------------------- analytics procedures
-- Windows are counted on OrderDate; "Mo"/"Month" is the calendar month of NOW(). Money is Amount,
-- open is not closed (no DateClosed). Busy lists give name then Cnt, busiest first.
CREATE PROCEDURE usp_LaunchVersion()
BEGIN
  SELECT Rel FROM tblversion LIMIT 1;
END //

CREATE PROCEDURE usp_GetBusyLoc24()
BEGIN
  SELECT FriendlyName, COUNT(*) AS Cnt FROM tblorders WHERE OrderDate >= NOW() - INTERVAL 24 HOUR AND FriendlyName <> ''
  GROUP BY FriendlyName ORDER BY Cnt DESC, FriendlyName;
END //

CREATE PROCEDURE usp_GetBusyLocMo()
BEGIN
  SELECT FriendlyName, COUNT(*) AS Cnt FROM tblorders WHERE EXTRACT(YEAR_MONTH FROM OrderDate) = EXTRACT(YEAR_MONTH FROM NOW()) AND FriendlyName <> ''
  GROUP BY FriendlyName ORDER BY Cnt DESC, FriendlyName;
END //

CREATE PROCEDURE usp_GetDelSlsLast24()
BEGIN
  SELECT IFNULL(SUM(Amount), 0) AS Total FROM tblorders WHERE OrderDate >= NOW() - INTERVAL 24 HOUR;
END //

CREATE PROCEDURE usp_GetDelSlsLast48()
BEGIN
  SELECT IFNULL(SUM(Amount), 0) AS Total FROM tblorders WHERE OrderDate >= NOW() - INTERVAL 48 HOUR;
END //

CREATE PROCEDURE usp_GetDelSlsLast72()
BEGIN
  SELECT IFNULL(SUM(Amount), 0) AS Total FROM tblorders WHERE OrderDate >= NOW() - INTERVAL 72 HOUR;
END //

CREATE PROCEDURE usp_GetDelSlsLast7Day()
BEGIN
  SELECT IFNULL(SUM(Amount), 0) AS Total FROM tblorders WHERE OrderDate >= NOW() - INTERVAL 7 DAY;
END //

CREATE PROCEDURE usp_GetDelSlsLast90Day()
BEGIN
  SELECT IFNULL(SUM(Amount), 0) AS Total FROM tblorders WHERE OrderDate >= NOW() - INTERVAL 90 DAY;
END //

CREATE PROCEDURE usp_GetDelSlsMonth()
BEGIN
  SELECT IFNULL(SUM(Amount), 0) AS Total FROM tblorders WHERE EXTRACT(YEAR_MONTH FROM OrderDate) = EXTRACT(YEAR_MONTH FROM NOW());
END //

CREATE PROCEDURE usp_GetNoDelOpen()
BEGIN
  SELECT COUNT(*) AS Cnt FROM tblorders WHERE DateClosed IS NULL;
END //

CREATE PROCEDURE usp_GetNoDelLast24()
BEGIN
  SELECT COUNT(*) AS Cnt FROM tblorders WHERE OrderDate >= NOW() - INTERVAL 24 HOUR;
END //

CREATE PROCEDURE usp_GetNoDelLast48()
BEGIN
  SELECT COUNT(*) AS Cnt FROM tblorders WHERE OrderDate >= NOW() - INTERVAL 48 HOUR;
END //

CREATE PROCEDURE usp_GetNoDelLast7Day()
BEGIN
  SELECT COUNT(*) AS Cnt FROM tblorders WHERE OrderDate >= NOW() - INTERVAL 7 DAY;
END //

CREATE PROCEDURE usp_GetNoDelMonth()
BEGIN
  SELECT COUNT(*) AS Cnt FROM tblorders WHERE EXTRACT(YEAR_MONTH FROM OrderDate) = EXTRACT(YEAR_MONTH FROM NOW());
END //

CREATE PROCEDURE usp_GetBusyDriver24()
BEGIN
  SELECT Driver, COUNT(*) AS Cnt FROM tblorders WHERE OrderDate >= NOW() - INTERVAL 24 HOUR AND Driver <> ''
  GROUP BY Driver ORDER BY Cnt DESC, Driver;
END //

CREATE PROCEDURE usp_GetBusyDriver48()
BEGIN
  SELECT Driver, COUNT(*) AS Cnt FROM tblorders WHERE OrderDate >= NOW() - INTERVAL 48 HOUR AND Driver <> ''
  GROUP BY Driver ORDER BY Cnt DESC, Driver;
END //

CREATE PROCEDURE usp_GetBusyDriver72()
BEGIN
  SELECT Driver, COUNT(*) AS Cnt FROM tblorders WHERE OrderDate >= NOW() - INTERVAL 72 HOUR AND Driver <> ''
  GROUP BY Driver ORDER BY Cnt DESC, Driver;
END //

CREATE PROCEDURE usp_GetBusyDriver7()
BEGIN
  SELECT Driver, COUNT(*) AS Cnt FROM tblorders WHERE OrderDate >= NOW() - INTERVAL 7 DAY AND Driver <> ''
  GROUP BY Driver ORDER BY Cnt DESC, Driver;
END //

CREATE PROCEDURE usp_GetBusyDriverMo()
BEGIN
  SELECT Driver, COUNT(*) AS Cnt FROM tblorders WHERE EXTRACT(YEAR_MONTH FROM OrderDate) = EXTRACT(YEAR_MONTH FROM NOW()) AND Driver <> ''
  GROUP BY Driver ORDER BY Cnt DESC, Driver;
END //

CREATE PROCEDURE usp_GetNoFlag24()
BEGIN
  SELECT COUNT(*) AS Cnt FROM tblorders WHERE OrderDate >= NOW() - INTERVAL 24 HOUR AND Flag = 1;
END //

CREATE PROCEDURE usp_GetNoFlagMonth()
BEGIN
  SELECT COUNT(*) AS Cnt FROM tblorders WHERE EXTRACT(YEAR_MONTH FROM OrderDate) = EXTRACT(YEAR_MONTH FROM NOW()) AND Flag = 1;
END //

CREATE PROCEDURE usp_GetNoCancel24()
BEGIN
  SELECT COUNT(*) AS Cnt FROM tblorders WHERE OrderDate >= NOW() - INTERVAL 24 HOUR AND OrdStatus = 'Cancelled';
END //

CREATE PROCEDURE usp_GetNoCancelMonth()
BEGIN
  SELECT COUNT(*) AS Cnt FROM tblorders WHERE EXTRACT(YEAR_MONTH FROM OrderDate) = EXTRACT(YEAR_MONTH FROM NOW()) AND OrdStatus = 'Cancelled';
END //

CREATE PROCEDURE usp_GetBusyCityMo()
BEGIN
  SELECT City, COUNT(*) AS Cnt FROM tblorders WHERE EXTRACT(YEAR_MONTH FROM OrderDate) = EXTRACT(YEAR_MONTH FROM NOW()) AND City <> ''
  GROUP BY City ORDER BY Cnt DESC, City;
END //

-- the sectors of the first city usp_GetBusyCityMo lists
CREATE PROCEDURE usp_GetBusySectorMo()
BEGIN
  SELECT Sector, COUNT(*) AS Cnt FROM tblorders WHERE EXTRACT(YEAR_MONTH FROM OrderDate) = EXTRACT(YEAR_MONTH FROM NOW()) AND Sector <> ''
    AND City = (SELECT City FROM tblorders WHERE EXTRACT(YEAR_MONTH FROM OrderDate) = EXTRACT(YEAR_MONTH FROM NOW()) AND City <> ''
                GROUP BY City ORDER BY COUNT(*) DESC, City LIMIT 1)
  GROUP BY Sector ORDER BY Cnt DESC, Sector;
END //

CREATE PROCEDURE usp_GetAvgSale()
BEGIN
  SELECT IFNULL(ROUND(AVG(Amount), 2), 0) AS Total FROM tblorders WHERE EXTRACT(YEAR_MONTH FROM OrderDate) = EXTRACT(YEAR_MONTH FROM NOW());
END //

CREATE PROCEDURE usp_GetWeather24()
BEGIN
  SELECT Conditions, COUNT(*) AS Cnt FROM tblorders WHERE OrderDate >= NOW() - INTERVAL 24 HOUR AND Conditions <> ''
  GROUP BY Conditions ORDER BY Cnt DESC, Conditions;
END //

CREATE PROCEDURE usp_GetWeather7()
BEGIN
  SELECT Conditions, COUNT(*) AS Cnt FROM tblorders WHERE OrderDate >= NOW() - INTERVAL 7 DAY AND Conditions <> ''
  GROUP BY Conditions ORDER BY Cnt DESC, Conditions;
END //

-- ---------------------------------------------------------------- user procedures
CREATE PROCEDURE usp_InsertUser(Username VARCHAR(15), AccessCardNo DOUBLE, SecurityCode INT, Discount DECIMAL(10,2),
  SuppressInLists INT, HourlyPay DECIMAL(10,2), FullName VARCHAR(30), Commission DECIMAL(10,2), accountStatus VARCHAR(10),
  manage TINYINT(1), minint INT, clockIn VARCHAR(300), clockOut VARCHAR(300), vacPercent DECIMAL(10,2), vacPay DECIMAL(10,2),
  daysReqVac DECIMAL(10,2), daysReqSick DECIMAL(10,2), autoprinttcin TINYINT(1), autoprinttcout TINYINT(1), lastVacation DATE,
  lastSickDay DATE, iTCOver INT, iDefaultDepartment VARCHAR(20), iSalt INT, iHash VARCHAR(255), iSrvRate DECIMAL(10,2),
  iEmail VARCHAR(75), iAutoTC TINYINT(1), iPath VARCHAR(255), iODDiscount DECIMAL(10,2), iColor VARCHAR(8))
BEGIN
  INSERT INTO tblusers (Username, PWR, SecurityCode, Discount, SuppressInLists, HourlyPay, FullName, Commission, AccountStatus,
    Manage, MinInterval, ClockInComment, ClockOutComment, VacPercent, VacPay, DaysReqVac, DaysReqSick, AutoPrintTCIn,
    AutoPrintTCOut, LastVac, LastSick, TCOver, DefaultDepartment, Salt, Hash, SrvRate, Email, AutoTC, Img, ODDiscount, ActiveColor)
  VALUES (Username, AccessCardNo, SecurityCode, Discount, SuppressInLists, HourlyPay, FullName, Commission, accountStatus,
    manage, minint, clockIn, clockOut, vacPercent, vacPay, daysReqVac, daysReqSick, autoprinttcin,
    autoprinttcout, lastVacation, lastSickDay, iTCOver, iDefaultDepartment, iSalt, iHash, iSrvRate, iEmail, iAutoTC, iPath, iODDiscount, iColor);
END //

CREATE PROCEDURE usp_UpdateUserByID(id INT, Username VARCHAR(15), PWR DOUBLE, SecurityCode INT, FullName VARCHAR(30),
  Commission DECIMAL(10,2), accountStatus VARCHAR(10), iEmail VARCHAR(75), iSalt INT, iHash VARCHAR(255), iRestricted TINYINT(1))
BEGIN
  UPDATE tblusers u SET u.Username = Username, u.PWR = PWR, u.SecurityCode = SecurityCode, u.FullName = FullName,
    u.Commission = Commission, u.AccountStatus = accountStatus, u.Email = iEmail, u.Salt = iSalt, u.Hash = iHash,
    u.Restricted = iRestricted
  WHERE u.AutoID = id;
END //

CREATE PROCEDURE usp_UpdateUP(iUsr VARCHAR(15), iHash VARCHAR(255))
BEGIN
  UPDATE tblusers SET Hash = iHash WHERE Username = iUsr;
END //

CREATE PROCEDURE usp_UpdateAdminPassword(iHash VARCHAR(255))
BEGIN
  UPDATE tblusers SET Hash = iHash WHERE Username = 'admin';
END //

CREATE PROCEDURE usp_DeleteUser(iUser VARCHAR(15), iPass VARCHAR(25))
BEGIN
  DELETE FROM tblusers WHERE Username = iUser AND PWR <=> NULLIF(iPass, '');
END //

CREATE PROCEDURE usp_SelectUsers()
BEGIN
  SELECT * FROM tblusers ORDER BY Username;
END //

CREATE PROCEDURE usp_SelectActiveUsers()
BEGIN
  SELECT * FROM tblusers WHERE AccountStatus = 'Active' ORDER BY Username;
END //

CREATE PROCEDURE usp_SelectActiveUsrDDL()
BEGIN
  SELECT Username, FullName FROM tblusers WHERE AccountStatus = 'Active' AND SuppressInLists = 0 ORDER BY Username;
END //

CREATE PROCEDURE usp_SelectActiveUsrID()
BEGIN
  SELECT AutoID, Username FROM tblusers WHERE AccountStatus = 'Active' ORDER BY AutoID;
END //

CREATE PROCEDURE usp_SelectActiveUsr()
BEGIN
  SELECT Username FROM tblusers WHERE AccountStatus = 'Active' ORDER BY Username;
END //

CREATE PROCEDURE usp_SelectUsersBySecurityLevel(iSecurityLevel INT)
BEGIN
  SELECT * FROM tblusers WHERE SecurityCode = iSecurityLevel ORDER BY Username;
END //

CREATE PROCEDURE usp_SelectUsersBySecurityLevelActive(iSecurityLevel INT)
BEGIN
  SELECT * FROM tblusers WHERE SecurityCode = iSecurityLevel AND AccountStatus = 'Active' ORDER BY Username;
END //

CREATE PROCEDURE usp_SelectUserByID(id INT)
BEGIN
  SELECT * FROM tblusers WHERE AutoID = id;
END //

CREATE PROCEDURE usp_SelectUserByEAC(id DOUBLE)
BEGIN
  SELECT * FROM tblusers WHERE PWR = id;
END //

CREATE PROCEDURE usp_SelectUserByName(iUsr VARCHAR(15))
BEGIN
  SELECT * FROM tblusers WHERE Username = iUsr;
END //

CREATE PROCEDURE usp_SelectUserFullName(iUsr VARCHAR(15))
BEGIN
  SELECT FullName FROM tblusers WHERE Username = iUsr;
END //

CREATE PROCEDURE usp_SelectUserByNameAndHash(iUser VARCHAR(15), iHash VARCHAR(255))
BEGIN
  SELECT * FROM tblusers WHERE Username = iUser AND Hash = BINARY iHash;
END //

CREATE PROCEDURE usp_InsertUserDept(name VARCHAR(20), id INT, rate DECIMAL(10,2))
BEGIN
  INSERT INTO tbluserdepts (UserID, Department, Rate) VALUES (id, name, rate);
END //

CREATE PROCEDURE usp_DeleteUserDepts(id INT)
BEGIN
  DELETE FROM tbluserdepts WHERE UserID = id;
END //

CREATE PROCEDURE usp_DeleteSingleUserDept(name VARCHAR(20), id INT)
BEGIN
  DELETE FROM tbluserdepts WHERE Department = name AND UserID = id;
END //

CREATE PROCEDURE usp_DeleteUserAndUserDepts(iUser VARCHAR(15), id INT)
BEGIN
  DELETE FROM tbluserdepts WHERE UserID = id;
  DELETE FROM tblusers WHERE Username = iUser;
END //

CREATE PROCEDURE usp_SelectUserDepartmentsByID(id INT)
BEGIN
  SELECT Department, Rate FROM tbluserdepts WHERE UserID = id ORDER BY Department;
END //

CREATE PROCEDURE usp_SelectUsersBelongingToDepartment(name VARCHAR(20))
BEGIN
  SELECT u.AutoID, u.Username, u.FullName, d.Rate FROM tblusers u JOIN tbluserdepts d ON d.UserID = u.AutoID
  WHERE d.Department = name ORDER BY u.Username;
END //

CREATE PROCEDURE usp_InsertNote(iTag VARCHAR(30), iType VARCHAR(2), iID INT, iNotes LONGTEXT, iDteR DATETIME)
BEGIN
  INSERT INTO tblnotes (Tag, Type, RefID, Notes, DteR) VALUES (iTag, iType, iID, iNotes, iDteR);
END //

DELIMITER ;
