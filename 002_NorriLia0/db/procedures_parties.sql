-- Stored procedures of the customer and supplier profiles, the quick customer and the customer
-- points plan (frmCustomerProfile, frmSupplierProfile, frmcustomer, frmCustomerPlan), named as the
-- callers pass them. Each customer and supplier gets its ledger head in M_Header.
SET sql_mode = '';
DELIMITER //

-- frmCustomerProfile/frmSupplierProfile lookups and grid, and the customer list of the POS forms
-- and frmcustomer (table 2: No, Code, Name, MobileNo (empty for none), Type).
-- 'Cust': T0 countries, T1 states, T2 customers, T3 routes. 'Supp': T0 countries, T1 states, T2 suppliers.
DROP PROCEDURE IF EXISTS ProfileLoad //
CREATE PROCEDURE ProfileLoad(IN status VARCHAR(10))
BEGIN
    SELECT c.C_ID, c.C_Countryname FROM M_Country c WHERE c.C_status = 'A' ORDER BY c.C_Countryname;
    SELECT s.St_ID, s.St_Statename FROM M_State s WHERE s.St_status = 'A' ORDER BY s.St_Statename;
    IF status = 'Supp' THEN
        SELECT s.S_ID, s.S_Code, s.C_CompanyName, s.S_SupplierName, s.S_MobileNo,
               s.S_ID AS No, s.S_Code AS Code, s.C_CompanyName AS Name, s.S_MobileNo AS MobileNo, 'SU' AS Type, s.HEAD_ID
        FROM M_Supplier s ORDER BY s.S_ID;
    ELSE
        SELECT c.CU_ID, c.CU_Code, c.CU_CustomerName, c.CU_Gender, c.CU_Status, c.CU_MobileNo,
               c.CU_ID AS No, c.CU_Code AS Code, c.CU_CustomerName AS Name, IFNULL(c.CU_MobileNo, '') AS MobileNo, 'CU' AS Type, c.HEAD_ID
        FROM M_Customer c ORDER BY c.CU_ID;
        SELECT r.R_ID, r.R_Routename FROM M_Route r WHERE r.R_status = 'A' ORDER BY r.R_Routename;
    END IF;
END //

-- frmCustomerProfile double-click: the customer (T0) and its ledger head (T1).
DROP PROCEDURE IF EXISTS Customer_Select //
CREATE PROCEDURE Customer_Select(IN CU_ID INT)
BEGIN
    SELECT c.CU_ID, c.CU_Code, c.CU_CustomerName, c.CU_FatherName, c.CU_Country, c.CU_State, c.CU_phone,
           c.CU_MobileNo, c.CU_DateofJoin, c.CU_address, c.CU_Status, c.CU_Note, c.CU_Photo, c.CU_Gender,
           c.Rt_ID, c.COName, c.HEAD_ID
    FROM M_Customer c WHERE c.CU_ID = CU_ID;
    SELECT h.HEAD_ID, h.HEAD_NAME, h.AMOUNT, h.DR_CR, h.CreditLimite, h.ENTRY_DATE
    FROM M_Header h WHERE h.HEAD_TYPE = 'CU' AND h.REF_ID = CU_ID;
END //

-- frmCustomerProfile save and frmcustomer's new customer: the customer and its ledger head
-- ('Sundry Debtors', opening balance DR unless told). No code makes the next CU### code; a code
-- in use is refused. Returns the code.
DROP PROCEDURE IF EXISTS Customer_Insert //
CREATE PROCEDURE Customer_Insert(IN CU_Code VARCHAR(50), IN CU_CustomerName VARCHAR(150), IN CU_FatherName VARCHAR(150),
    IN CU_Country INT, IN CU_State INT, IN CU_phone VARCHAR(50), IN CU_MobileNo VARCHAR(50), IN CU_DateofJoin DATE,
    IN CU_address TEXT, IN CU_Status VARCHAR(1), IN CU_Note TEXT, IN CU_Photo LONGBLOB, IN CU_Gender VARCHAR(1),
    IN Rt_ID INT, IN COName VARCHAR(150), IN HEAD_NAME VARCHAR(150), IN AMOUNT DECIMAL(18,2), IN DR_CR VARCHAR(2),
    IN CreditLimite DECIMAL(18,2), IN ENTRY_DATE DATE, IN COID INT)
BEGIN
    DECLARE v_code VARCHAR(50) DEFAULT NULLIF(TRIM(CU_Code), '');
    DECLARE v_id INT;
    DECLARE EXIT HANDLER FOR SQLEXCEPTION BEGIN ROLLBACK; RESIGNAL; END;
    IF NULLIF(TRIM(CU_CustomerName), '') IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Kindly Enter the Customer Name';
    END IF;
    START TRANSACTION;
    IF v_code IS NULL THEN
        SELECT CONCAT('CU', LPAD(IFNULL(MAX(CAST(SUBSTRING(c.CU_Code, 3) AS UNSIGNED)), 0) + 1, 3, '0')) INTO v_code
        FROM M_Customer c WHERE c.CU_Code REGEXP '^CU[0-9]+$' FOR UPDATE;
    ELSEIF EXISTS (SELECT 1 FROM M_Customer c WHERE c.CU_Code = v_code) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'The Customer Code is already used';
    END IF;
    INSERT INTO M_Customer (CU_Code, CU_CustomerName, CU_FatherName, CU_Country, CU_State, CU_phone, CU_MobileNo,
        CU_DateofJoin, CU_address, CU_Status, CU_Note, CU_Photo, CU_Gender, Rt_ID, COName, COID)
    VALUES (v_code, TRIM(CU_CustomerName), CU_FatherName, CU_Country, CU_State, CU_phone, CU_MobileNo,
        IFNULL(CU_DateofJoin, CURDATE()), CU_address, IFNULL(NULLIF(CU_Status, ''), 'A'), CU_Note, CU_Photo, CU_Gender,
        Rt_ID, COName, IFNULL(COID, 1));
    SET v_id = LAST_INSERT_ID();
    INSERT INTO M_Header (HEAD_Code, HEAD_NAME, HEAD_TYPE, HEAD_GROUP, AMOUNT, DR_CR, CreditLimite, ENTRY_DATE, COID, REF_ID)
    VALUES (v_code, IFNULL(NULLIF(TRIM(HEAD_NAME), ''), TRIM(CU_CustomerName)), 'CU', 'Sundry Debtors', IFNULL(AMOUNT, 0),
        IFNULL(NULLIF(DR_CR, ''), 'DR'), IFNULL(CreditLimite, 0), IFNULL(ENTRY_DATE, CURDATE()), IFNULL(COID, 1), v_id);
    UPDATE M_Customer c SET c.HEAD_ID = LAST_INSERT_ID() WHERE c.CU_ID = v_id;
    COMMIT;
    SELECT v_code AS CU_Code;
END //

-- frmCustomerProfile update: the customer loaded (CU_ID) and its ledger head; an empty code keeps
-- the old one, another customer's code is refused.
DROP PROCEDURE IF EXISTS Customer_Update //
CREATE PROCEDURE Customer_Update(IN CU_ID INT, IN CU_Code VARCHAR(50), IN CU_CustomerName VARCHAR(150), IN CU_FatherName VARCHAR(150),
    IN CU_Country INT, IN CU_State INT, IN CU_phone VARCHAR(50), IN CU_MobileNo VARCHAR(50), IN CU_DateofJoin DATE,
    IN CU_address TEXT, IN CU_Status VARCHAR(1), IN CU_Note TEXT, IN CU_Photo LONGBLOB, IN CU_Gender VARCHAR(1),
    IN Rt_ID INT, IN COName VARCHAR(150), IN HEAD_NAME VARCHAR(150), IN AMOUNT DECIMAL(18,2), IN DR_CR VARCHAR(2),
    IN CreditLimite DECIMAL(18,2), IN ENTRY_DATE DATE, IN COID INT)
BEGIN
    DECLARE v_code VARCHAR(50);
    DECLARE EXIT HANDLER FOR SQLEXCEPTION BEGIN ROLLBACK; RESIGNAL; END;
    SELECT IFNULL(NULLIF(TRIM(CU_Code), ''), c.CU_Code) INTO v_code FROM M_Customer c WHERE c.CU_ID = CU_ID;
    IF v_code IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'The Customer is not found';
    END IF;
    IF NULLIF(TRIM(CU_CustomerName), '') IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Kindly Enter the Customer Name';
    END IF;
    IF EXISTS (SELECT 1 FROM M_Customer c WHERE c.CU_Code = v_code AND c.CU_ID <> CU_ID) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'The Customer Code is already used';
    END IF;
    START TRANSACTION;
    UPDATE M_Customer c SET c.CU_Code = v_code, c.CU_CustomerName = TRIM(CU_CustomerName), c.CU_FatherName = CU_FatherName,
        c.CU_Country = CU_Country, c.CU_State = CU_State, c.CU_phone = CU_phone, c.CU_MobileNo = CU_MobileNo,
        c.CU_DateofJoin = IFNULL(CU_DateofJoin, c.CU_DateofJoin), c.CU_address = CU_address,
        c.CU_Status = IFNULL(NULLIF(CU_Status, ''), c.CU_Status), c.CU_Note = CU_Note, c.CU_Photo = CU_Photo,
        c.CU_Gender = CU_Gender, c.Rt_ID = Rt_ID, c.COName = COName, c.COID = IFNULL(COID, c.COID)
    WHERE c.CU_ID = CU_ID;
    IF NOT EXISTS (SELECT 1 FROM M_Header h WHERE h.HEAD_TYPE = 'CU' AND h.REF_ID = CU_ID) THEN
        INSERT INTO M_Header (HEAD_NAME, HEAD_TYPE, HEAD_GROUP, COID, REF_ID) VALUES ('', 'CU', 'Sundry Debtors', IFNULL(COID, 1), CU_ID);
        UPDATE M_Customer c SET c.HEAD_ID = LAST_INSERT_ID() WHERE c.CU_ID = CU_ID;
    END IF;
    UPDATE M_Header h SET h.HEAD_Code = v_code, h.HEAD_NAME = IFNULL(NULLIF(TRIM(HEAD_NAME), ''), TRIM(CU_CustomerName)),
        h.AMOUNT = IFNULL(AMOUNT, 0), h.DR_CR = IFNULL(NULLIF(DR_CR, ''), h.DR_CR), h.CreditLimite = IFNULL(CreditLimite, 0),
        h.ENTRY_DATE = IFNULL(ENTRY_DATE, h.ENTRY_DATE), h.COID = IFNULL(COID, h.COID)
    WHERE h.HEAD_TYPE = 'CU' AND h.REF_ID = CU_ID;
    COMMIT;
END //

-- frmCustomerProfile delete: the customer and its ledger head.
DROP PROCEDURE IF EXISTS Customer_Delete //
CREATE PROCEDURE Customer_Delete(IN CU_ID INT)
BEGIN
    DELETE h FROM M_Header h WHERE h.HEAD_TYPE = 'CU' AND h.REF_ID = CU_ID;
    DELETE c FROM M_Customer c WHERE c.CU_ID = CU_ID;
END //

-- frmSupplierProfile grid click: the supplier (T0) and its ledger head (T1).
DROP PROCEDURE IF EXISTS Supplier_Select //
CREATE PROCEDURE Supplier_Select(IN S_ID INT)
BEGIN
    SELECT s.S_ID, s.S_Code, s.C_CompanyName, s.S_SupplierName, s.S_Country, s.S_State, s.S_phone, s.S_MobileNo,
           s.S_DateofJoin, s.S_address, s.S_Status, s.S_Note, s.S_Photo, s.TINNo, s.HEAD_ID
    FROM M_Supplier s WHERE s.S_ID = S_ID;
    SELECT h.HEAD_ID, h.HEAD_NAME, h.AMOUNT, h.DR_CR, h.CreditLimite, h.ENTRY_DATE
    FROM M_Header h WHERE h.HEAD_TYPE = 'SU' AND h.REF_ID = S_ID;
END //

-- frmSupplierProfile save and Excel import: the supplier and its ledger head ('Sundry Creditors',
-- opening balance CR unless told, entered today unless told). "AUTONO" (or no code) makes the next
-- SU### code; a code in use is refused.
DROP PROCEDURE IF EXISTS Supplier_Insert //
CREATE PROCEDURE Supplier_Insert(IN S_Code VARCHAR(50), IN C_CompanyName VARCHAR(150), IN S_SupplierName VARCHAR(150),
    IN S_Country INT, IN S_State INT, IN S_phone VARCHAR(50), IN S_MobileNo VARCHAR(50), IN S_DateofJoin DATE,
    IN S_address TEXT, IN S_Status VARCHAR(1), IN S_Note TEXT, IN S_Photo LONGBLOB, IN HEAD_NAME VARCHAR(150),
    IN AMOUNT DECIMAL(18,2), IN DR_CR VARCHAR(2), IN CreditLimite DECIMAL(18,2), IN COID INT, IN TINNo VARCHAR(50),
    IN ENTRY_DATE DATE)
BEGIN
    DECLARE v_code VARCHAR(50) DEFAULT NULLIF(TRIM(S_Code), '');
    DECLARE v_id INT;
    DECLARE EXIT HANDLER FOR SQLEXCEPTION BEGIN ROLLBACK; RESIGNAL; END;
    IF NULLIF(TRIM(C_CompanyName), '') IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Kindly Enter the Company Name';
    END IF;
    START TRANSACTION;
    IF v_code IS NULL OR v_code = 'AUTONO' THEN
        SELECT CONCAT('SU', LPAD(IFNULL(MAX(CAST(SUBSTRING(s.S_Code, 3) AS UNSIGNED)), 0) + 1, 3, '0')) INTO v_code
        FROM M_Supplier s WHERE s.S_Code REGEXP '^SU[0-9]+$' FOR UPDATE;
    ELSEIF EXISTS (SELECT 1 FROM M_Supplier s WHERE s.S_Code = v_code) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'The Supplier Code is already used';
    END IF;
    INSERT INTO M_Supplier (S_Code, C_CompanyName, S_SupplierName, S_Country, S_State, S_phone, S_MobileNo, S_DateofJoin,
        S_address, S_Status, S_Note, S_Photo, TINNo, COID)
    VALUES (v_code, TRIM(C_CompanyName), IFNULL(NULLIF(TRIM(S_SupplierName), ''), TRIM(C_CompanyName)), S_Country, S_State,
        S_phone, S_MobileNo, IFNULL(S_DateofJoin, CURDATE()), S_address, IFNULL(NULLIF(S_Status, ''), 'A'), S_Note, S_Photo,
        TINNo, IFNULL(COID, 1));
    SET v_id = LAST_INSERT_ID();
    INSERT INTO M_Header (HEAD_Code, HEAD_NAME, HEAD_TYPE, HEAD_GROUP, AMOUNT, DR_CR, CreditLimite, ENTRY_DATE, COID, REF_ID)
    VALUES (v_code, IFNULL(NULLIF(TRIM(HEAD_NAME), ''), TRIM(C_CompanyName)), 'SU', 'Sundry Creditors', IFNULL(AMOUNT, 0),
        IFNULL(NULLIF(DR_CR, ''), 'CR'), IFNULL(CreditLimite, 0), IFNULL(ENTRY_DATE, CURDATE()), IFNULL(COID, 1), v_id);
    UPDATE M_Supplier s SET s.HEAD_ID = LAST_INSERT_ID() WHERE s.S_ID = v_id;
    COMMIT;
END //

-- frmSupplierProfile update: the supplier selected (S_ID) and its ledger head; an empty code keeps
-- the old one, another supplier's code is refused.
DROP PROCEDURE IF EXISTS Supplier_Update //
CREATE PROCEDURE Supplier_Update(IN S_ID INT, IN S_Code VARCHAR(50), IN C_CompanyName VARCHAR(150), IN S_SupplierName VARCHAR(150),
    IN S_Country INT, IN S_State INT, IN S_phone VARCHAR(50), IN S_MobileNo VARCHAR(50), IN S_DateofJoin DATE,
    IN S_address TEXT, IN S_Status VARCHAR(1), IN S_Note TEXT, IN S_Photo LONGBLOB, IN HEAD_NAME VARCHAR(150),
    IN AMOUNT DECIMAL(18,2), IN DR_CR VARCHAR(2), IN CreditLimite DECIMAL(18,2), IN COID INT, IN TINNo VARCHAR(50),
    IN ENTRY_DATE DATE)
BEGIN
    DECLARE v_code VARCHAR(50);
    DECLARE EXIT HANDLER FOR SQLEXCEPTION BEGIN ROLLBACK; RESIGNAL; END;
    SELECT IFNULL(NULLIF(TRIM(S_Code), ''), s.S_Code) INTO v_code FROM M_Supplier s WHERE s.S_ID = S_ID;
    IF v_code IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'The Supplier is not found';
    END IF;
    IF NULLIF(TRIM(C_CompanyName), '') IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Kindly Enter the Company Name';
    END IF;
    IF EXISTS (SELECT 1 FROM M_Supplier s WHERE s.S_Code = v_code AND s.S_ID <> S_ID) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'The Supplier Code is already used';
    END IF;
    START TRANSACTION;
    UPDATE M_Supplier s SET s.S_Code = v_code, s.C_CompanyName = TRIM(C_CompanyName),
        s.S_SupplierName = IFNULL(NULLIF(TRIM(S_SupplierName), ''), TRIM(C_CompanyName)), s.S_Country = S_Country,
        s.S_State = S_State, s.S_phone = S_phone, s.S_MobileNo = S_MobileNo,
        s.S_DateofJoin = IFNULL(S_DateofJoin, s.S_DateofJoin), s.S_address = S_address,
        s.S_Status = IFNULL(NULLIF(S_Status, ''), s.S_Status), s.S_Note = S_Note, s.S_Photo = S_Photo, s.TINNo = TINNo,
        s.COID = IFNULL(COID, s.COID)
    WHERE s.S_ID = S_ID;
    IF NOT EXISTS (SELECT 1 FROM M_Header h WHERE h.HEAD_TYPE = 'SU' AND h.REF_ID = S_ID) THEN
        INSERT INTO M_Header (HEAD_NAME, HEAD_TYPE, HEAD_GROUP, DR_CR, COID, REF_ID) VALUES ('', 'SU', 'Sundry Creditors', 'CR', IFNULL(COID, 1), S_ID);
        UPDATE M_Supplier s SET s.HEAD_ID = LAST_INSERT_ID() WHERE s.S_ID = S_ID;
    END IF;
    UPDATE M_Header h SET h.HEAD_Code = v_code, h.HEAD_NAME = IFNULL(NULLIF(TRIM(HEAD_NAME), ''), TRIM(C_CompanyName)),
        h.AMOUNT = IFNULL(AMOUNT, 0), h.DR_CR = IFNULL(NULLIF(DR_CR, ''), h.DR_CR), h.CreditLimite = IFNULL(CreditLimite, 0),
        h.ENTRY_DATE = IFNULL(ENTRY_DATE, h.ENTRY_DATE), h.COID = IFNULL(COID, h.COID)
    WHERE h.HEAD_TYPE = 'SU' AND h.REF_ID = S_ID;
    COMMIT;
END //

-- frmSupplierProfile delete: the supplier and its ledger head.
DROP PROCEDURE IF EXISTS Supplier_Delete //
CREATE PROCEDURE Supplier_Delete(IN S_ID INT)
BEGIN
    DELETE h FROM M_Header h WHERE h.HEAD_TYPE = 'SU' AND h.REF_ID = S_ID;
    DELETE s FROM M_Supplier s WHERE s.S_ID = S_ID;
END //

-- frmCustomerPlan load: the points plan (one row, none before the first save).
DROP PROCEDURE IF EXISTS CustomerScheme_Select //
CREATE PROCEDURE CustomerScheme_Select()
BEGIN
    SELECT m.SchemeID, m.Scheme, m.SchemeValue, m.ScemePntAmt, m.SchStatus
    FROM M_CustomerScheme m ORDER BY m.SchemeID LIMIT 1;
END //

-- frmCustomerPlan save: sets the points plan (the first save makes its row, later ones change it).
DROP PROCEDURE IF EXISTS CustomerScheme_Insert //
CREATE PROCEDURE CustomerScheme_Insert(IN Scheme VARCHAR(2), IN SchemeValue DECIMAL(18,4), IN ScemePntAmt DECIMAL(18,2),
    IN SchStatus VARCHAR(1))
BEGIN
    IF NULLIF(Scheme, '') IS NULL OR NULLIF(SchStatus, '') IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Kindly Select the Awards and the Status';
    END IF;
    IF EXISTS (SELECT 1 FROM M_CustomerScheme) THEN
        UPDATE M_CustomerScheme m SET m.Scheme = Scheme, m.SchemeValue = IFNULL(SchemeValue, 0),
            m.ScemePntAmt = IFNULL(ScemePntAmt, 0), m.SchStatus = SchStatus, m.UpdatedOn = NOW()
        WHERE m.SchemeID = (SELECT MIN(x.SchemeID) FROM (SELECT SchemeID FROM M_CustomerScheme) x);
    ELSE
        INSERT INTO M_CustomerScheme (Scheme, SchemeValue, ScemePntAmt, SchStatus, UpdatedOn)
        VALUES (Scheme, IFNULL(SchemeValue, 0), IFNULL(ScemePntAmt, 0), SchStatus, NOW());
    END IF;
END //

DELIMITER ;
