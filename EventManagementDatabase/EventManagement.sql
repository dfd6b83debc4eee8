-- Event Management database: tables, views, stored procedures and the seeded responses.
-- Written for MariaDB, which the SQL Server stand-in (stubs/SqlServer) hands every call to; load it
-- into an empty database with the mariadb client. A procedure parameter shadows a column of the
-- same name, so columns are always qualified. In a <Table>Get, 0, NULL or '' leaves a filter out.

CREATE TABLE Client (
    iClientId BIGINT AUTO_INCREMENT PRIMARY KEY,
    vchFirstName VARCHAR(50) NOT NULL,
    vchLastName VARCHAR(50) NOT NULL,
    vchPhoneNumber VARCHAR(30) NULL
);

CREATE TABLE EventType (
    iEventTypeId BIGINT AUTO_INCREMENT PRIMARY KEY,
    vchEventTypeDesc VARCHAR(100) NOT NULL
);

CREATE TABLE Location (
    iLocationId BIGINT AUTO_INCREMENT PRIMARY KEY,
    vchLocationName VARCHAR(100) NOT NULL
);

CREATE TABLE ClientEvent (
    iClientEventId BIGINT AUTO_INCREMENT PRIMARY KEY,
    iClientId BIGINT NOT NULL,
    iEventTypeId BIGINT NULL,
    iLocationId BIGINT NULL,
    vchEventDesc VARCHAR(100) NOT NULL,
    dtEventDate DATETIME NOT NULL,
    FOREIGN KEY (iClientId) REFERENCES Client (iClientId),
    FOREIGN KEY (iEventTypeId) REFERENCES EventType (iEventTypeId),
    FOREIGN KEY (iLocationId) REFERENCES Location (iLocationId)
);

CREATE TABLE Response (
    iResponseId BIGINT AUTO_INCREMENT PRIMARY KEY,
    vchResponse VARCHAR(50) NOT NULL
);

INSERT INTO Response (vchResponse) VALUES ('Yes'), ('No'), ('No Response');

CREATE TABLE Guest (
    iGuestId BIGINT AUTO_INCREMENT PRIMARY KEY,
    iClientEventId BIGINT NOT NULL,
    vchFirstName VARCHAR(50) NOT NULL,
    vchLastName VARCHAR(50) NOT NULL,
    vchEmailAddress VARCHAR(100) NULL,
    iResponseId BIGINT NULL,
    FOREIGN KEY (iClientEventId) REFERENCES ClientEvent (iClientEventId),
    FOREIGN KEY (iResponseId) REFERENCES Response (iResponseId)
);

CREATE TABLE TableConfig (
    iTableConfigId BIGINT AUTO_INCREMENT PRIMARY KEY,
    iClientEventId BIGINT NOT NULL,
    vchTableDesc VARCHAR(50) NOT NULL,
    iNumSeats INT NOT NULL,
    FOREIGN KEY (iClientEventId) REFERENCES ClientEvent (iClientEventId)
);

CREATE TABLE GuestTable (
    iGuestTableId BIGINT AUTO_INCREMENT PRIMARY KEY,
    iTableConfigId BIGINT NOT NULL,
    iGuestId BIGINT NOT NULL,
    FOREIGN KEY (iTableConfigId) REFERENCES TableConfig (iTableConfigId),
    FOREIGN KEY (iGuestId) REFERENCES Guest (iGuestId)
);

CREATE TABLE UserLogin (
    iUserLoginId BIGINT AUTO_INCREMENT PRIMARY KEY,
    iClientId BIGINT NULL,
    vchUserName VARCHAR(50) NOT NULL,
    vchPassword VARCHAR(100) NOT NULL,
    iRole INT NULL,
    vchEmail VARCHAR(100) NULL,
    FOREIGN KEY (iClientId) REFERENCES Client (iClientId)
);

-- The rows as the program reads them: each table's columns, then the display columns.
CREATE VIEW vwClient AS
SELECT c.iClientId, c.vchFirstName, c.vchLastName, c.vchPhoneNumber,
       CONCAT(c.vchFirstName, ' ', c.vchLastName) AS vchClientName
FROM Client c;

CREATE VIEW vwClientEvent AS
SELECT e.iClientEventId, e.iClientId, e.iEventTypeId, e.iLocationId, e.vchEventDesc, e.dtEventDate,
       CONCAT(c.vchFirstName, ' ', c.vchLastName) AS vchClientName, t.vchEventTypeDesc, l.vchLocationName
FROM ClientEvent e
JOIN Client c ON c.iClientId = e.iClientId
LEFT JOIN EventType t ON t.iEventTypeId = e.iEventTypeId
LEFT JOIN Location l ON l.iLocationId = e.iLocationId;

CREATE VIEW vwGuest AS
SELECT g.iGuestId, g.iClientEventId, g.vchFirstName, g.vchLastName, g.vchEmailAddress, g.iResponseId,
       r.vchResponse, CONCAT(g.vchFirstName, ' ', g.vchLastName) AS vchGuestName, e.vchEventDesc
FROM Guest g
JOIN ClientEvent e ON e.iClientEventId = g.iClientEventId
LEFT JOIN Response r ON r.iResponseId = g.iResponseId;

CREATE VIEW vwTableConfig AS
SELECT t.iTableConfigId, t.iClientEventId, t.vchTableDesc, t.iNumSeats,
       t.iNumSeats - COUNT(gt.iGuestTableId) AS iNumSeatsLeftatTable, COUNT(gt.iGuestTableId) AS iNumSeatTaken
FROM TableConfig t
LEFT JOIN GuestTable gt ON gt.iTableConfigId = t.iTableConfigId
GROUP BY t.iTableConfigId, t.iClientEventId, t.vchTableDesc, t.iNumSeats;

CREATE VIEW vwGuestTable AS
SELECT gt.iGuestTableId, gt.iTableConfigId, gt.iGuestId, g.vchFirstName, g.vchLastName, t.vchTableDesc
FROM GuestTable gt
JOIN Guest g ON g.iGuestId = gt.iGuestId
JOIN TableConfig t ON t.iTableConfigId = gt.iTableConfigId;

DELIMITER //

-- Client

CREATE PROCEDURE ClientGet(iClientId BIGINT, vchFirstName VARCHAR(255), vchLastName VARCHAR(255), vchPhoneNumber VARCHAR(255))
SELECT v.* FROM vwClient v
WHERE (IFNULL(iClientId, 0) = 0 OR v.iClientId = iClientId)
  AND (IFNULL(vchFirstName, '') = '' OR v.vchFirstName LIKE CONCAT('%', vchFirstName, '%'))
  AND (IFNULL(vchLastName, '') = '' OR v.vchLastName LIKE CONCAT('%', vchLastName, '%'))
  AND (IFNULL(vchPhoneNumber, '') = '' OR v.vchPhoneNumber LIKE CONCAT('%', vchPhoneNumber, '%'))
ORDER BY v.vchLastName, v.vchFirstName //

CREATE PROCEDURE ClientSearch(vchSearch VARCHAR(255))
SELECT v.* FROM vwClient v
WHERE CONCAT_WS(' ', v.vchFirstName, v.vchLastName, v.vchPhoneNumber) LIKE CONCAT('%', IFNULL(vchSearch, ''), '%')
ORDER BY v.vchLastName, v.vchFirstName //

CREATE PROCEDURE ClientUpdate(iClientId BIGINT, vchFirstName VARCHAR(255), vchLastName VARCHAR(255), vchPhoneNumber VARCHAR(255), vchClientName VARCHAR(255))
BEGIN
    IF IFNULL(iClientId, 0) = 0 THEN
        INSERT INTO Client (vchFirstName, vchLastName, vchPhoneNumber)
        VALUES (NULLIF(vchFirstName, ''), NULLIF(vchLastName, ''), vchPhoneNumber);
        SET iClientId = LAST_INSERT_ID();
    ELSE
        UPDATE Client c SET c.vchFirstName = NULLIF(vchFirstName, ''), c.vchLastName = NULLIF(vchLastName, ''),
            c.vchPhoneNumber = vchPhoneNumber
        WHERE c.iClientId = iClientId;
    END IF;
    CALL ClientGet(iClientId, NULL, NULL, NULL);
END //

CREATE PROCEDURE ClientDelete(iClientId BIGINT)
DELETE FROM Client WHERE Client.iClientId = iClientId //

-- EventType

CREATE PROCEDURE EventTypeGet(iEventTypeId BIGINT, vchEventTypeDesc VARCHAR(255))
SELECT t.iEventTypeId, t.vchEventTypeDesc FROM EventType t
WHERE (IFNULL(iEventTypeId, 0) = 0 OR t.iEventTypeId = iEventTypeId)
  AND (IFNULL(vchEventTypeDesc, '') = '' OR t.vchEventTypeDesc LIKE CONCAT('%', vchEventTypeDesc, '%'))
ORDER BY t.vchEventTypeDesc //

CREATE PROCEDURE EventTypeUpdate(iEventTypeId BIGINT, vchEventTypeDesc VARCHAR(255))
BEGIN
    IF IFNULL(iEventTypeId, 0) = 0 THEN
        INSERT INTO EventType (vchEventTypeDesc) VALUES (NULLIF(vchEventTypeDesc, ''));
        SET iEventTypeId = LAST_INSERT_ID();
    ELSE
        UPDATE EventType t SET t.vchEventTypeDesc = NULLIF(vchEventTypeDesc, '') WHERE t.iEventTypeId = iEventTypeId;
    END IF;
    CALL EventTypeGet(iEventTypeId, NULL);
END //

CREATE PROCEDURE EventTypeDelete(iEventTypeId BIGINT)
DELETE FROM EventType WHERE EventType.iEventTypeId = iEventTypeId //

-- Location

CREATE PROCEDURE LocationGet(iLocationId BIGINT, vchLocationName VARCHAR(255))
SELECT l.iLocationId, l.vchLocationName FROM Location l
WHERE (IFNULL(iLocationId, 0) = 0 OR l.iLocationId = iLocationId)
  AND (IFNULL(vchLocationName, '') = '' OR l.vchLocationName LIKE CONCAT('%', vchLocationName, '%'))
ORDER BY l.vchLocationName //

CREATE PROCEDURE LocationUpdate(iLocationId BIGINT, vchLocationName VARCHAR(255))
BEGIN
    IF IFNULL(iLocationId, 0) = 0 THEN
        INSERT INTO Location (vchLocationName) VALUES (NULLIF(vchLocationName, ''));
        SET iLocationId = LAST_INSERT_ID();
    ELSE
        UPDATE Location l SET l.vchLocationName = NULLIF(vchLocationName, '') WHERE l.iLocationId = iLocationId;
    END IF;
    CALL LocationGet(iLocationId, NULL);
END //

CREATE PROCEDURE LocationDelete(iLocationId BIGINT)
DELETE FROM Location WHERE Location.iLocationId = iLocationId //

-- ClientEvent: a date of 1901-01-01 or earlier (the date picker's MinDate) means no date.

CREATE PROCEDURE ClientEventGet(iClientEventId BIGINT, iClientId BIGINT, iEventTypeId BIGINT, iLocationId BIGINT,
    vchEventDesc VARCHAR(255), dtEventDate DATETIME)
SELECT v.* FROM vwClientEvent v
WHERE (IFNULL(iClientEventId, 0) = 0 OR v.iClientEventId = iClientEventId)
  AND (IFNULL(iClientId, 0) = 0 OR v.iClientId = iClientId)
  AND (IFNULL(iEventTypeId, 0) = 0 OR v.iEventTypeId = iEventTypeId)
  AND (IFNULL(iLocationId, 0) = 0 OR v.iLocationId = iLocationId)
  AND (IFNULL(vchEventDesc, '') = '' OR v.vchEventDesc LIKE CONCAT('%', vchEventDesc, '%'))
  AND (dtEventDate IS NULL OR dtEventDate <= '1901-01-01' OR DATE(v.dtEventDate) = DATE(dtEventDate))
ORDER BY v.dtEventDate //

CREATE PROCEDURE ClientEventSearch(vchSearch VARCHAR(255))
SELECT v.* FROM vwClientEvent v
WHERE CONCAT_WS(' ', v.vchEventDesc, v.vchClientName, v.vchEventTypeDesc, v.vchLocationName, DATE_FORMAT(v.dtEventDate, '%Y-%m-%d'))
    LIKE CONCAT('%', IFNULL(vchSearch, ''), '%')
ORDER BY v.dtEventDate //

CREATE PROCEDURE ClientEventUpdate(iClientEventId BIGINT, iClientId BIGINT, iEventTypeId BIGINT, iLocationId BIGINT,
    vchEventDesc VARCHAR(255), dtEventDate DATETIME)
BEGIN
    IF IFNULL(iClientEventId, 0) = 0 THEN
        INSERT INTO ClientEvent (iClientId, iEventTypeId, iLocationId, vchEventDesc, dtEventDate)
        VALUES (NULLIF(iClientId, 0), NULLIF(iEventTypeId, 0), NULLIF(iLocationId, 0), NULLIF(vchEventDesc, ''), dtEventDate);
        SET iClientEventId = LAST_INSERT_ID();
    ELSE
        UPDATE ClientEvent e SET e.iClientId = NULLIF(iClientId, 0), e.iEventTypeId = NULLIF(iEventTypeId, 0),
            e.iLocationId = NULLIF(iLocationId, 0), e.vchEventDesc = NULLIF(vchEventDesc, ''), e.dtEventDate = dtEventDate
        WHERE e.iClientEventId = iClientEventId;
    END IF;
    CALL ClientEventGet(iClientEventId, NULL, NULL, NULL, NULL, NULL);
END //

CREATE PROCEDURE ClientEventDelete(iClientEventId BIGINT)
DELETE FROM ClientEvent WHERE ClientEvent.iClientEventId = iClientEventId //

-- Response: seeded above; there is no form for it.

CREATE PROCEDURE ResponseGet(iResponseId BIGINT, vchResponse VARCHAR(255))
SELECT r.iResponseId, r.vchResponse FROM Response r
WHERE (IFNULL(iResponseId, 0) = 0 OR r.iResponseId = iResponseId)
  AND (IFNULL(vchResponse, '') = '' OR r.vchResponse LIKE CONCAT('%', vchResponse, '%'))
ORDER BY r.iResponseId //

-- Guest

CREATE PROCEDURE GuestGet(iGuestId BIGINT, iClientEventId BIGINT, vchFirstName VARCHAR(255), vchLastName VARCHAR(255),
    vchEmailAddress VARCHAR(255), iResponseId BIGINT)
SELECT v.* FROM vwGuest v
WHERE (IFNULL(iGuestId, 0) = 0 OR v.iGuestId = iGuestId)
  AND (IFNULL(iClientEventId, 0) = 0 OR v.iClientEventId = iClientEventId)
  AND (IFNULL(vchFirstName, '') = '' OR v.vchFirstName LIKE CONCAT('%', vchFirstName, '%'))
  AND (IFNULL(vchLastName, '') = '' OR v.vchLastName LIKE CONCAT('%', vchLastName, '%'))
  AND (IFNULL(vchEmailAddress, '') = '' OR v.vchEmailAddress LIKE CONCAT('%', vchEmailAddress, '%'))
  AND (IFNULL(iResponseId, 0) = 0 OR v.iResponseId = iResponseId)
ORDER BY v.vchLastName, v.vchFirstName //

CREATE PROCEDURE GuestSearch(vchSearch VARCHAR(255))
SELECT v.* FROM vwGuest v
WHERE CONCAT_WS(' ', v.vchFirstName, v.vchLastName, v.vchEmailAddress, v.vchResponse, v.vchEventDesc)
    LIKE CONCAT('%', IFNULL(vchSearch, ''), '%')
ORDER BY v.vchLastName, v.vchFirstName //

CREATE PROCEDURE GuestUpdate(iGuestId BIGINT, iClientEventId BIGINT, vchFirstName VARCHAR(255), vchLastName VARCHAR(255),
    vchEmailAddress VARCHAR(255), iResponseId BIGINT)
BEGIN
    IF IFNULL(iGuestId, 0) = 0 THEN
        INSERT INTO Guest (iClientEventId, vchFirstName, vchLastName, vchEmailAddress, iResponseId)
        VALUES (NULLIF(iClientEventId, 0), NULLIF(vchFirstName, ''), NULLIF(vchLastName, ''), vchEmailAddress, NULLIF(iResponseId, 0));
        SET iGuestId = LAST_INSERT_ID();
    ELSE
        UPDATE Guest g SET g.iClientEventId = NULLIF(iClientEventId, 0), g.vchFirstName = NULLIF(vchFirstName, ''),
            g.vchLastName = NULLIF(vchLastName, ''), g.vchEmailAddress = vchEmailAddress, g.iResponseId = NULLIF(iResponseId, 0)
        WHERE g.iGuestId = iGuestId;
    END IF;
    CALL GuestGet(iGuestId, NULL, NULL, NULL, NULL, NULL);
END //

CREATE PROCEDURE GuestDelete(iGuestId BIGINT)
DELETE FROM Guest WHERE Guest.iGuestId = iGuestId //

-- TableConfig: the seats taken are the guests seated at the table, the seats left the rest.

CREATE PROCEDURE TableConfigGet(iTableConfigId BIGINT, iClientEventId BIGINT)
SELECT v.* FROM vwTableConfig v
WHERE (IFNULL(iTableConfigId, 0) = 0 OR v.iTableConfigId = iTableConfigId)
  AND (IFNULL(iClientEventId, 0) = 0 OR v.iClientEventId = iClientEventId)
ORDER BY v.vchTableDesc //

CREATE PROCEDURE TableConfigUpdate(iTableConfigId BIGINT, iClientEventId BIGINT, vchTableDesc VARCHAR(255), iNumSeats INT,
    iNumSeatsLeftatTable INT, iNumSeatTaken INT)
BEGIN
    IF IFNULL(iTableConfigId, 0) = 0 THEN
        INSERT INTO TableConfig (iClientEventId, vchTableDesc, iNumSeats)
        VALUES (NULLIF(iClientEventId, 0), NULLIF(vchTableDesc, ''), iNumSeats);
        SET iTableConfigId = LAST_INSERT_ID();
    ELSE
        UPDATE TableConfig t SET t.iClientEventId = NULLIF(iClientEventId, 0), t.vchTableDesc = NULLIF(vchTableDesc, ''),
            t.iNumSeats = iNumSeats
        WHERE t.iTableConfigId = iTableConfigId;
    END IF;
    CALL TableConfigGet(iTableConfigId, NULL);
END //

CREATE PROCEDURE TableConfigDelete(iTableConfigId BIGINT)
DELETE FROM TableConfig WHERE TableConfig.iTableConfigId = iTableConfigId //

-- GuestTable: a guest seated at a table. A table id of 0 is a new table, which has no guests yet.

CREATE PROCEDURE GuestTableGet(iGuestTableId BIGINT, iTableConfigId BIGINT, iGuestId BIGINT)
SELECT v.* FROM vwGuestTable v
WHERE (IFNULL(iGuestTableId, 0) = 0 OR v.iGuestTableId = iGuestTableId)
  AND (iTableConfigId IS NULL OR v.iTableConfigId = iTableConfigId)
  AND (IFNULL(iGuestId, 0) = 0 OR v.iGuestId = iGuestId)
ORDER BY v.vchLastName, v.vchFirstName //

CREATE PROCEDURE GuestTableUpdate(iGuestTableId BIGINT, iTableConfigId BIGINT, iGuestId BIGINT)
BEGIN
    IF IFNULL(iGuestTableId, 0) = 0 THEN
        INSERT INTO GuestTable (iTableConfigId, iGuestId) VALUES (NULLIF(iTableConfigId, 0), NULLIF(iGuestId, 0));
        SET iGuestTableId = LAST_INSERT_ID();
    ELSE
        UPDATE GuestTable gt SET gt.iTableConfigId = NULLIF(iTableConfigId, 0), gt.iGuestId = NULLIF(iGuestId, 0)
        WHERE gt.iGuestTableId = iGuestTableId;
    END IF;
    CALL GuestTableGet(iGuestTableId, NULL, NULL);
END //

CREATE PROCEDURE GuestTableDelete(iGuestTableId BIGINT)
DELETE FROM GuestTable WHERE GuestTable.iGuestTableId = iGuestTableId //

-- UserLogin: a user name or password that is sent must match exactly; one not sent (NULL) is no filter.

CREATE PROCEDURE UserLoginGet(iUserLoginId BIGINT, vchUserName VARCHAR(255), vchPassword VARCHAR(255))
SELECT u.iUserLoginId, u.iClientId, u.vchUserName, u.vchPassword, u.iRole, u.vchEmail FROM UserLogin u
WHERE (IFNULL(iUserLoginId, 0) = 0 OR u.iUserLoginId = iUserLoginId)
  AND (vchUserName IS NULL OR BINARY u.vchUserName = vchUserName)
  AND (vchPassword IS NULL OR BINARY u.vchPassword = vchPassword)
ORDER BY u.vchUserName //

CREATE PROCEDURE UserLoginUpdate(iUserLoginId BIGINT, iClientId BIGINT, vchUserName VARCHAR(255), vchPassword VARCHAR(255),
    iRole INT, vchEmail VARCHAR(255))
BEGIN
    IF IFNULL(iUserLoginId, 0) = 0 THEN
        INSERT INTO UserLogin (iClientId, vchUserName, vchPassword, iRole, vchEmail)
        VALUES (NULLIF(iClientId, 0), NULLIF(vchUserName, ''), NULLIF(vchPassword, ''), iRole, vchEmail);
        SET iUserLoginId = LAST_INSERT_ID();
    ELSE
        UPDATE UserLogin u SET u.iClientId = NULLIF(iClientId, 0), u.vchUserName = NULLIF(vchUserName, ''),
            u.vchPassword = NULLIF(vchPassword, ''), u.iRole = iRole, u.vchEmail = vchEmail
        WHERE u.iUserLoginId = iUserLoginId;
    END IF;
    CALL UserLoginGet(iUserLoginId, NULL, NULL);
END //

CREATE PROCEDURE UserLoginDelete(iUserLoginId BIGINT)
DELETE FROM UserLogin WHERE UserLogin.iUserLoginId = iUserLoginId //

-- Reports, each for one event.

CREATE PROCEDURE rptGuestList(iClientEventId BIGINT)
SELECT v.vchFirstName, v.vchLastName, v.vchEmailAddress, v.vchResponse FROM vwGuest v
WHERE v.iClientEventId = iClientEventId
ORDER BY v.vchLastName, v.vchFirstName //

CREATE PROCEDURE rptTableList(iClientEventId BIGINT)
SELECT v.vchTableDesc, v.iNumSeats, v.iNumSeatTaken, v.iNumSeatsLeftatTable FROM vwTableConfig v
WHERE v.iClientEventId = iClientEventId
ORDER BY v.vchTableDesc //

CREATE PROCEDURE rptSeatingList(iClientEventId BIGINT)
SELECT t.vchTableDesc, g.vchFirstName, g.vchLastName FROM TableConfig t
LEFT JOIN GuestTable gt ON gt.iTableConfigId = t.iTableConfigId
LEFT JOIN Guest g ON g.iGuestId = gt.iGuestId
WHERE t.iClientEventId = iClientEventId
ORDER BY t.vchTableDesc, g.vchLastName, g.vchFirstName //

DELIMITER ;
