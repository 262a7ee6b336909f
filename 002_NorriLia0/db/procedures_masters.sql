-- Procedures of the country, state, route, location and company masters, named and
-- parameterised as the forms call them.
SET sql_mode = '';
DELIMITER //

-- 002 frmCountry: every country for the grid (C_ID hidden, read by the double-click).
DROP PROCEDURE IF EXISTS M_Country_Select //
CREATE PROCEDURE M_Country_Select()
BEGIN
    SELECT c.C_ID, c.C_Countryname, c.C_ShortName, c.C_status FROM M_Country c ORDER BY c.C_Countryname;
END //

DROP PROCEDURE IF EXISTS M_Country_Insert //
CREATE PROCEDURE M_Country_Insert(IN C_Countryname VARCHAR(100), IN C_ShortName VARCHAR(20), IN C_status VARCHAR(1))
BEGIN
    INSERT INTO M_Country (C_Countryname, C_ShortName, C_status)
    VALUES (TRIM(C_Countryname), NULLIF(TRIM(C_ShortName), ''), IFNULL(C_status, 'A'));
END //

DROP PROCEDURE IF EXISTS M_Country_update //
CREATE PROCEDURE M_Country_update(IN C_Countryname VARCHAR(100), IN C_ShortName VARCHAR(20), IN C_ID INT, IN C_status VARCHAR(1))
BEGIN
    UPDATE M_Country c SET c.C_Countryname = TRIM(C_Countryname), c.C_ShortName = NULLIF(TRIM(C_ShortName), ''),
        c.C_status = IFNULL(C_status, c.C_status)
    WHERE c.C_ID = C_ID;
END //

DROP PROCEDURE IF EXISTS M_Country_Delete //
CREATE PROCEDURE M_Country_Delete(IN C_ID INT)
BEGIN
    DELETE FROM M_Country WHERE M_Country.C_ID = C_ID;
END //

-- 002 frmState: every state for the grid (St_ID hidden, read by the double-click).
DROP PROCEDURE IF EXISTS M_State_Select //
CREATE PROCEDURE M_State_Select()
BEGIN
    SELECT s.St_ID, s.St_Statename, s.St_ShortName, s.St_status FROM M_State s ORDER BY s.St_Statename;
END //

DROP PROCEDURE IF EXISTS M_State_Insert //
CREATE PROCEDURE M_State_Insert(IN St_Statename VARCHAR(100), IN St_ShortName VARCHAR(20), IN St_status VARCHAR(1))
BEGIN
    INSERT INTO M_State (St_Statename, St_ShortName, St_status)
    VALUES (TRIM(St_Statename), NULLIF(TRIM(St_ShortName), ''), IFNULL(St_status, 'A'));
END //

DROP PROCEDURE IF EXISTS M_State_Update //
CREATE PROCEDURE M_State_Update(IN St_Statename VARCHAR(100), IN St_ShortName VARCHAR(20), IN St_ID INT, IN St_status VARCHAR(1))
BEGIN
    UPDATE M_State s SET s.St_Statename = TRIM(St_Statename), s.St_ShortName = NULLIF(TRIM(St_ShortName), ''),
        s.St_status = IFNULL(St_status, s.St_status)
    WHERE s.St_ID = St_ID;
END //

-- frmState sends the state's id as @C_ID.
DROP PROCEDURE IF EXISTS M_State_Delete //
CREATE PROCEDURE M_State_Delete(IN C_ID INT)
BEGIN
    DELETE FROM M_State WHERE M_State.St_ID = C_ID;
END //

-- 002 frmRoute: every route for the grid (R_ID hidden, read by the double-click).
DROP PROCEDURE IF EXISTS M_Route_Select //
CREATE PROCEDURE M_Route_Select()
BEGIN
    SELECT r.R_ID, r.R_Routename, r.R_ShortName, r.R_status FROM M_Route r ORDER BY r.R_Routename;
END //

DROP PROCEDURE IF EXISTS M_Route_Insert //
CREATE PROCEDURE M_Route_Insert(IN R_Routename VARCHAR(100), IN R_ShortName VARCHAR(20), IN R_status VARCHAR(1))
BEGIN
    INSERT INTO M_Route (R_Routename, R_ShortName, R_status)
    VALUES (TRIM(R_Routename), NULLIF(TRIM(R_ShortName), ''), IFNULL(R_status, 'A'));
END //

DROP PROCEDURE IF EXISTS M_Route_update //
CREATE PROCEDURE M_Route_update(IN R_Routename VARCHAR(100), IN R_ShortName VARCHAR(20), IN R_ID INT, IN R_status VARCHAR(1))
BEGIN
    UPDATE M_Route r SET r.R_Routename = TRIM(R_Routename), r.R_ShortName = NULLIF(TRIM(R_ShortName), ''),
        r.R_status = IFNULL(R_status, r.R_status)
    WHERE r.R_ID = R_ID;
END //

DROP PROCEDURE IF EXISTS M_Route_Delete //
CREATE PROCEDURE M_Route_Delete(IN R_ID INT)
BEGIN
    DELETE FROM M_Route WHERE M_Route.R_ID = R_ID;
END //

-- 002 LocationMaster: the locations with their company (T0) and the companies to pick from (T1).
DROP PROCEDURE IF EXISTS LocationMaster_select //
CREATE PROCEDURE LocationMaster_select()
BEGIN
    SELECT l.LID, l.LocationCode, l.LocationName, l.LocationType, l.LocationAddress, l.LocationStatus,
        l.COID, c.CompanyName
    FROM M_Location l LEFT JOIN M_Company c ON c.COID = l.COID ORDER BY l.LID;
    SELECT c.COID, c.CompanyCode, c.CompanyName FROM M_Company c ORDER BY c.CompanyName;
END //

DROP PROCEDURE IF EXISTS LocationMaster_insert //
CREATE PROCEDURE LocationMaster_insert(IN LocationCode VARCHAR(50), IN LocationName VARCHAR(150), IN LocationType VARCHAR(10),
    IN LocationStatus VARCHAR(1), IN LocationAddress TEXT, IN COID INT)
BEGIN
    INSERT INTO M_Location (COID, LocationCode, LocationName, LocationType, LocationStatus, LocationAddress)
    VALUES (COID, TRIM(LocationCode), TRIM(LocationName), IFNULL(LocationType, 'SH'), IFNULL(LocationStatus, 'A'), LocationAddress);
END //

DROP PROCEDURE IF EXISTS LocationMaster_update //
CREATE PROCEDURE LocationMaster_update(IN LocationCode VARCHAR(50), IN LocationName VARCHAR(150), IN LocationType VARCHAR(10),
    IN LocationStatus VARCHAR(1), IN LocationAddress TEXT, IN LID INT, IN COID INT)
BEGIN
    UPDATE M_Location l SET l.LocationCode = TRIM(LocationCode), l.LocationName = TRIM(LocationName),
        l.LocationType = IFNULL(LocationType, l.LocationType), l.LocationStatus = IFNULL(LocationStatus, l.LocationStatus),
        l.LocationAddress = LocationAddress, l.COID = IFNULL(COID, l.COID)
    WHERE l.LID = LID;
END //

-- 002 frmCompanyprofile: every company for the grid (COID hidden, read by the double-click).
DROP PROCEDURE IF EXISTS CompanyProfile_select //
CREATE PROCEDURE CompanyProfile_select()
BEGIN
    SELECT c.COID, c.CompanyCode, c.CompanyName, c.CompanyAddress, c.CompanyStatus FROM M_Company c ORDER BY c.COID;
END //

DROP PROCEDURE IF EXISTS CompanyProfile_Insert //
CREATE PROCEDURE CompanyProfile_Insert(IN CompanyCode VARCHAR(50), IN CompanyName VARCHAR(150), IN CompanyStatus VARCHAR(1),
    IN CompanyAddress TEXT)
BEGIN
    INSERT INTO M_Company (CompanyCode, CompanyName, CompanyStatus, CompanyAddress)
    VALUES (TRIM(CompanyCode), TRIM(CompanyName), IFNULL(CompanyStatus, 'A'), CompanyAddress);
END //

DROP PROCEDURE IF EXISTS CompanyProfile_Update //
CREATE PROCEDURE CompanyProfile_Update(IN CompanyCode VARCHAR(50), IN CompanyName VARCHAR(150), IN CompanyStatus VARCHAR(1),
    IN CompanyAddress TEXT, IN COID INT)
BEGIN
    UPDATE M_Company c SET c.CompanyCode = TRIM(CompanyCode), c.CompanyName = TRIM(CompanyName),
        c.CompanyStatus = IFNULL(CompanyStatus, c.CompanyStatus), c.CompanyAddress = CompanyAddress
    WHERE c.COID = COID;
END //

DELIMITER ;
