-- Stored procedures of the settings jobs: POS settings (frmPOSSettings) and bill numbers
-- (BillNoSettings, dbClass.GetBillFormat).
SET sql_mode = '';
DELIMITER //

-- 002 frmPOSSettings: the pick lists, in this order: banks (the active ledger heads of group
-- 'Bank Accounts', keyed by their code), locations (keyed by SNo), counters (the counters 001
-- registered).
DROP PROCEDURE IF EXISTS POSSetting_Load //
CREATE PROCEDURE POSSetting_Load()
BEGIN
    SELECT h.HEAD_Code AS H_code, h.HEAD_NAME AS Head_Name FROM M_Header h
    WHERE h.HEAD_GROUP = 'Bank Accounts' AND h.HEAD_Status = 'A' ORDER BY h.HEAD_NAME;
    SELECT l.LID AS SNo, l.LID, c.COID, c.CompanyName, l.LocationName
    FROM M_Location l JOIN M_Company c ON c.COID = l.COID ORDER BY l.LID;
    SELECT c.CR_ID AS CounterID, c.CounterName FROM CounterRegister c ORDER BY c.CounterName;
END //

-- The bill number row of a header for a location and company: its own row, else the one for
-- every location (LID and COID 0); NULL when the header has none.
DROP FUNCTION IF EXISTS BillNo_Row //
CREATE FUNCTION BillNo_Row(pHeader VARCHAR(20), pLID INT, pCOID INT) RETURNS INT
READS SQL DATA
BEGIN
    RETURN (SELECT b.BS_ID FROM BillNoSetting b
            WHERE b.Header = pHeader AND ((b.LID = IFNULL(pLID, 0) AND b.COID = IFNULL(pCOID, 0)) OR (b.LID = 0 AND b.COID = 0))
            ORDER BY b.LID DESC, b.COID DESC LIMIT 1);
END //

-- 002 dbClass.GetBillFormat: the next bill number text of a header, as BillNoSettings shows it:
-- alpha, year and the number padded to 4 digits (never cut); for MAT alpha and the number padded
-- to the pad text's length.
DROP PROCEDURE IF EXISTS GetBillNoFormate //
CREATE PROCEDURE GetBillNoFormate(IN Header VARCHAR(20), IN LID INT, IN COID INT)
BEGIN
    DECLARE vID INT DEFAULT BillNo_Row(Header, LID, COID);
    SELECT CASE WHEN b.Header = 'MAT'
                THEN CONCAT(b.Alpa, IF(CHAR_LENGTH(b.BillNumber) >= CHAR_LENGTH(b.Year), b.BillNumber, LPAD(b.BillNumber, CHAR_LENGTH(b.Year), '0')))
                ELSE CONCAT(b.Alpa, b.Year, IF(CHAR_LENGTH(b.BillNumber) >= 4, b.BillNumber, LPAD(b.BillNumber, 4, '0')))
           END AS BillNo
    FROM BillNoSetting b WHERE b.BS_ID = vID;
END //

-- For the procedures that save a bill: moves a header's number on once a bill with it is saved.
DROP PROCEDURE IF EXISTS BillNo_Advance //
CREATE PROCEDURE BillNo_Advance(IN Header VARCHAR(20), IN LID INT, IN COID INT)
BEGIN
    UPDATE BillNoSetting b SET b.BillNumber = b.BillNumber + 1 WHERE b.BS_ID = BillNo_Row(Header, LID, COID);
END //

-- 002 BillNoSettings: the rows every location uses, one table each in the order sales, GRN, PO,
-- material.
DROP PROCEDURE IF EXISTS BillNoSetting_select //
CREATE PROCEDURE BillNoSetting_select()
BEGIN
    SELECT b.Alpa, b.Year, b.BillNumber FROM BillNoSetting b WHERE b.Header = 'SALES' AND b.LID = 0 AND b.COID = 0;
    SELECT b.Alpa, b.Year, b.BillNumber FROM BillNoSetting b WHERE b.Header = 'GRN' AND b.LID = 0 AND b.COID = 0;
    SELECT b.Alpa, b.Year, b.BillNumber FROM BillNoSetting b WHERE b.Header = 'PO' AND b.LID = 0 AND b.COID = 0;
    SELECT b.Alpa, b.Year, b.BillNumber FROM BillNoSetting b WHERE b.Header = 'MAT' AND b.LID = 0 AND b.COID = 0;
END //

-- 002 BillNoSettings: saves a header's format (alpha, year or pad, next number) for every location.
DROP PROCEDURE IF EXISTS BillNoSetting_Update //
CREATE PROCEDURE BillNoSetting_Update(IN Alpa VARCHAR(20), IN Year VARCHAR(20), IN BillNumber INT, IN Header VARCHAR(20))
BEGIN
    DECLARE vAlpa VARCHAR(20) DEFAULT IFNULL(Alpa, '');
    DECLARE vYear VARCHAR(20) DEFAULT IFNULL(Year, '');
    DECLARE vNumber INT DEFAULT IFNULL(BillNumber, 0);
    DECLARE vHeader VARCHAR(20) DEFAULT Header;
    INSERT INTO BillNoSetting (Header, LID, COID, Alpa, Year, BillNumber) VALUES (vHeader, 0, 0, vAlpa, vYear, vNumber)
    ON DUPLICATE KEY UPDATE Alpa = vAlpa, Year = vYear, BillNumber = vNumber;
END //

DELIMITER ;
