-- Procedures of the unit, brand, category, tax, ledger head and staff masters (UnitMaster, BrandName,
-- Category, frmM_Taxmaster, frmHeaderMaster, frmstaffcreation), named and parameterised as the forms
-- call them. Each _Select gives the grid its rows with the id the double-click reads.
SET sql_mode = '';
DELIMITER //

-- 002 UnitMaster: the units the material master offers (M_Unit).
DROP PROCEDURE IF EXISTS M_Unit_Select //
CREATE PROCEDURE M_Unit_Select()
BEGIN
    SELECT u.UID, u.UnitName, u.UShortName FROM M_Unit u ORDER BY u.UnitName;
END //

DROP PROCEDURE IF EXISTS M_Unit_Insert //
CREATE PROCEDURE M_Unit_Insert(IN UnitName VARCHAR(50), IN UShortName VARCHAR(20))
BEGIN
    INSERT INTO M_Unit (UnitName, UShortName) VALUES (TRIM(UnitName), IFNULL(TRIM(UShortName), ''));
END //

DROP PROCEDURE IF EXISTS M_Unit_Update //
CREATE PROCEDURE M_Unit_Update(IN UnitName VARCHAR(50), IN UShortName VARCHAR(20), IN UID INT)
BEGIN
    UPDATE M_Unit u SET u.UnitName = TRIM(UnitName), u.UShortName = IFNULL(TRIM(UShortName), '') WHERE u.UID = UID;
END //

DROP PROCEDURE IF EXISTS M_Unit_Delete //
CREATE PROCEDURE M_Unit_Delete(IN UID INT)
BEGIN
    DELETE FROM M_Unit WHERE M_Unit.UID = UID;
END //

-- 002 BrandName: the brands the material master offers (M_Brand).
DROP PROCEDURE IF EXISTS M_Brand_Select //
CREATE PROCEDURE M_Brand_Select()
BEGIN
    SELECT b.B_ID, b.BrandName, b.BShortName FROM M_Brand b ORDER BY b.BrandName;
END //

DROP PROCEDURE IF EXISTS M_Brand_Insert //
CREATE PROCEDURE M_Brand_Insert(IN BrandName VARCHAR(100), IN BShortName VARCHAR(20))
BEGIN
    INSERT INTO M_Brand (BrandName, BShortName) VALUES (TRIM(BrandName), IFNULL(TRIM(BShortName), ''));
END //

DROP PROCEDURE IF EXISTS M_Brand_Update //
CREATE PROCEDURE M_Brand_Update(IN BrandName VARCHAR(100), IN BShortName VARCHAR(20), IN B_ID INT)
BEGIN
    UPDATE M_Brand b SET b.BrandName = TRIM(BrandName), b.BShortName = IFNULL(TRIM(BShortName), '') WHERE b.B_ID = B_ID;
END //

DROP PROCEDURE IF EXISTS M_Brand_Delete //
CREATE PROCEDURE M_Brand_Delete(IN B_ID INT)
BEGIN
    DELETE FROM M_Brand WHERE M_Brand.B_ID = B_ID;
END //

-- 002 Category: the categories the material master offers (M_Category).
DROP PROCEDURE IF EXISTS M_Category_Select //
CREATE PROCEDURE M_Category_Select()
BEGIN
    SELECT c.MC_ID, c.MaterialCategory, c.CShortName FROM M_Category c ORDER BY c.MaterialCategory;
END //

DROP PROCEDURE IF EXISTS M_Category_Insert //
CREATE PROCEDURE M_Category_Insert(IN MaterialCategory VARCHAR(100), IN CShortName VARCHAR(20))
BEGIN
    INSERT INTO M_Category (MaterialCategory, CShortName) VALUES (TRIM(MaterialCategory), IFNULL(TRIM(CShortName), ''));
END //

DROP PROCEDURE IF EXISTS M_Category_Update //
CREATE PROCEDURE M_Category_Update(IN MaterialCategory VARCHAR(100), IN CShortName VARCHAR(20), IN MC_ID INT)
BEGIN
    UPDATE M_Category c SET c.MaterialCategory = TRIM(MaterialCategory), c.CShortName = IFNULL(TRIM(CShortName), '')
    WHERE c.MC_ID = MC_ID;
END //

DROP PROCEDURE IF EXISTS M_Category_Delete //
CREATE PROCEDURE M_Category_Delete(IN MC_ID INT)
BEGIN
    DELETE FROM M_Category WHERE M_Category.MC_ID = MC_ID;
END //

-- 002 frmM_Taxmaster: the tax headers (code, name, percentage) the material master, the POS and the
-- purchase entries read (M_TaxHeader).
DROP PROCEDURE IF EXISTS M_TaxHeader_Select //
CREATE PROCEDURE M_TaxHeader_Select()
BEGIN
    SELECT t.THID, t.THCode, t.Taxheader, t.Taxpec FROM M_TaxHeader t ORDER BY t.THID;
END //

DROP PROCEDURE IF EXISTS M_TaxHeader_Insert //
CREATE PROCEDURE M_TaxHeader_Insert(IN THCode VARCHAR(20), IN Taxheader VARCHAR(100), IN Taxpec DECIMAL(18,2))
BEGIN
    INSERT INTO M_TaxHeader (THCode, Taxheader, Taxpec) VALUES (TRIM(THCode), TRIM(Taxheader), IFNULL(Taxpec, 0));
END //

DROP PROCEDURE IF EXISTS M_TaxHeader_Update //
CREATE PROCEDURE M_TaxHeader_Update(IN THCode VARCHAR(20), IN Taxheader VARCHAR(100), IN Taxpec DECIMAL(18,2), IN THID INT)
BEGIN
    UPDATE M_TaxHeader t SET t.THCode = TRIM(THCode), t.Taxheader = TRIM(Taxheader), t.Taxpec = IFNULL(Taxpec, 0)
    WHERE t.THID = THID;
END //

DROP PROCEDURE IF EXISTS M_TaxHeader_Delete //
CREATE PROCEDURE M_TaxHeader_Delete(IN THID INT)
BEGIN
    DELETE FROM M_TaxHeader WHERE M_TaxHeader.THID = THID;
END //

-- 002 frmHeaderMaster: the company's ledger heads other than customers' and suppliers' (those are
-- kept by their profiles). A new head gets its type and number as its code (BK041), the key the
-- POS and its settings pick banks by.
DROP PROCEDURE IF EXISTS M_Header_Select //
CREATE PROCEDURE M_Header_Select(IN COID INT)
BEGIN
    SELECT h.HEAD_ID, h.HEAD_Code, h.HEAD_NAME, h.HEAD_TYPE, h.HEAD_GROUP, h.AMOUNT, h.DR_CR FROM M_Header h
    WHERE h.HEAD_TYPE NOT IN ('CU', 'SU') AND (COID IS NULL OR h.COID = COID) ORDER BY h.HEAD_NAME;
END //

DROP PROCEDURE IF EXISTS M_Header_Insert //
CREATE PROCEDURE M_Header_Insert(IN HEAD_NAME VARCHAR(150), IN HEAD_TYPE VARCHAR(5), IN HEAD_GROUP VARCHAR(50),
    IN AMOUNT DECIMAL(18,2), IN DR_CR VARCHAR(2), IN COID INT)
BEGIN
    INSERT INTO M_Header (HEAD_NAME, HEAD_TYPE, HEAD_GROUP, AMOUNT, DR_CR, ENTRY_DATE, COID)
    VALUES (TRIM(HEAD_NAME), HEAD_TYPE, NULLIF(TRIM(HEAD_GROUP), ''), IFNULL(AMOUNT, 0), IFNULL(DR_CR, 'DR'), CURDATE(), IFNULL(COID, 1));
    UPDATE M_Header h SET h.HEAD_Code = CONCAT(h.HEAD_TYPE, LPAD(h.HEAD_ID, 3, '0')) WHERE h.HEAD_ID = LAST_INSERT_ID();
END //

DROP PROCEDURE IF EXISTS M_Header_Update //
CREATE PROCEDURE M_Header_Update(IN HEAD_NAME VARCHAR(150), IN HEAD_TYPE VARCHAR(5), IN HEAD_GROUP VARCHAR(50),
    IN AMOUNT DECIMAL(18,2), IN DR_CR VARCHAR(2), IN HEAD_ID INT)
BEGIN
    UPDATE M_Header h SET h.HEAD_NAME = TRIM(HEAD_NAME), h.HEAD_TYPE = HEAD_TYPE, h.HEAD_GROUP = NULLIF(TRIM(HEAD_GROUP), ''),
        h.AMOUNT = IFNULL(AMOUNT, 0), h.DR_CR = IFNULL(DR_CR, h.DR_CR)
    WHERE h.HEAD_ID = HEAD_ID;
END //

DROP PROCEDURE IF EXISTS M_Header_Delete //
CREATE PROCEDURE M_Header_Delete(IN HEAD_ID INT)
BEGIN
    DELETE FROM M_Header WHERE M_Header.HEAD_ID = HEAD_ID;
END //

-- 002 frmstaffcreation: the staff who log in (LoginCheck), are offered in the menu rights
-- (MenuRights_select) and as salesmen in the POS (St_Code).
DROP PROCEDURE IF EXISTS M_Staff_Select //
CREATE PROCEDURE M_Staff_Select()
BEGIN
    SELECT s.St_ID, s.St_StaffName, s.St_UserID, s.St_Password, s.St_Code, s.St_Active FROM M_Staff s ORDER BY s.St_StaffName;
END //

DROP PROCEDURE IF EXISTS M_Staff_Insert //
CREATE PROCEDURE M_Staff_Insert(IN St_StaffName VARCHAR(150), IN St_UserID VARCHAR(50), IN St_Password VARCHAR(100),
    IN St_Code VARCHAR(20), IN St_Active TINYINT)
BEGIN
    INSERT INTO M_Staff (St_StaffName, St_UserID, St_Password, St_Code, St_Active)
    VALUES (TRIM(St_StaffName), TRIM(St_UserID), St_Password, NULLIF(TRIM(St_Code), ''), IFNULL(St_Active, 1));
END //

DROP PROCEDURE IF EXISTS M_Staff_Update //
CREATE PROCEDURE M_Staff_Update(IN St_StaffName VARCHAR(150), IN St_UserID VARCHAR(50), IN St_Password VARCHAR(100),
    IN St_Code VARCHAR(20), IN St_Active TINYINT, IN St_ID INT)
BEGIN
    UPDATE M_Staff s SET s.St_StaffName = TRIM(St_StaffName), s.St_UserID = TRIM(St_UserID), s.St_Password = St_Password,
        s.St_Code = NULLIF(TRIM(St_Code), ''), s.St_Active = IFNULL(St_Active, s.St_Active)
    WHERE s.St_ID = St_ID;
END //

DROP PROCEDURE IF EXISTS M_Staff_Delete //
CREATE PROCEDURE M_Staff_Delete(IN St_ID INT)
BEGIN
    DELETE FROM M_Staff WHERE M_Staff.St_ID = St_ID;
END //

DELIMITER ;
