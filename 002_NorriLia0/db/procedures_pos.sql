-- Stored procedures of the point-of-sale jobs (Sale, frmPOSPayMode, frmSelectbill, frmReturnBill,
-- frmCounterDenamnation, clsSMSCode, dbClass), named as the callers pass them. LoadPOS and
-- GetMeterial are in procedures_materials.sql, ProfileLoad in procedures_parties.sql.
SET sql_mode = '';
DELIMITER //

-- The n-th (1-based) ':'-separated field of one entry of a split string ("12:2:50:]" style).
DROP FUNCTION IF EXISTS Pos_Field //
CREATE FUNCTION Pos_Field(entry TEXT, n INT) RETURNS VARCHAR(500) DETERMINISTIC
BEGIN
    RETURN SUBSTRING_INDEX(SUBSTRING_INDEX(entry, ':', n), ':', -1);
END //

-- Everything after the n-th ':' of an entry (the last field, a name that may hold ':').
DROP FUNCTION IF EXISTS Pos_Rest //
CREATE FUNCTION Pos_Rest(entry TEXT, n INT) RETURNS VARCHAR(500) DETERMINISTIC
BEGIN
    RETURN SUBSTRING(entry, CHAR_LENGTH(SUBSTRING_INDEX(entry, ':', n)) + 2);
END //

-- A number as the POS writes it into a split string (Decimal.ToString: "12.50", "-1", or "12,50"
-- where the decimal sign is a comma); empty gives 0.
DROP FUNCTION IF EXISTS Pos_Dec //
CREATE FUNCTION Pos_Dec(txt VARCHAR(100)) RETURNS DECIMAL(18,4) DETERMINISTIC
BEGIN
    RETURN IFNULL(CAST(NULLIF(TRIM(REPLACE(txt, ',', '.')), '') AS DECIMAL(18,4)), 0);
END //

-- The next sales bill number of a location, as GetBillNoFormate shows it.
DROP FUNCTION IF EXISTS Sales_NextBillNo //
CREATE FUNCTION Sales_NextBillNo(pLID INT, pCOID INT) RETURNS VARCHAR(50) READS SQL DATA
BEGIN
    RETURN (SELECT CONCAT(b.Alpa, b.Year, IF(CHAR_LENGTH(b.BillNumber) >= 4, b.BillNumber, LPAD(b.BillNumber, 4, '0')))
            FROM BillNoSetting b WHERE b.BS_ID = BillNo_Row('SALES', pLID, pCOID));
END //

-- A ledger head's balance, debit positive: its opening amount and the credit sales billed to it.
DROP FUNCTION IF EXISTS Pos_HeadBalance //
CREATE FUNCTION Pos_HeadBalance(pCode VARCHAR(50), pCOID INT) RETURNS DECIMAL(18,2) READS SQL DATA
BEGIN
    RETURN IFNULL((SELECT SUM(IF(h.DR_CR = 'CR', -h.AMOUNT, h.AMOUNT)) FROM M_Header h
                   WHERE h.HEAD_Code = pCode AND (pCOID IS NULL OR h.COID = pCOID)), 0)
         + IFNULL((SELECT SUM(p.Amount * SIGN(m.Sal_NetAmt)) FROM SalesMaster m
                   JOIN SalesPayment p ON p.Sal_ID = m.Sal_ID JOIN M_Paymode pm ON pm.PMO_ID = p.PMO_ID
                   WHERE m.H_Code = pCode AND m.Sal_Status = 'A' AND pm.PType = 'credi'
                     AND (pCOID IS NULL OR m.COID = pCOID)), 0);
END //

-- A customer's points left: earned less used.
DROP FUNCTION IF EXISTS Pos_PointBalance //
CREATE FUNCTION Pos_PointBalance(pCode VARCHAR(50)) RETURNS DECIMAL(18,2) READS SQL DATA
BEGIN
    RETURN IFNULL((SELECT SUM(c.Points - c.PointsUsed) FROM CustomerPoint c WHERE c.CU_Code = pCode), 0);
END //

-- Gives a bill its customer points: by the active points plan ('PP' SchemeValue points for each
-- full ScemePntAmt of the net amount, 'PE' SchemeValue percent of the net amount) and what it paid
-- with points. A bill of no customer (CU000 or an unknown code) keeps no points row.
DROP PROCEDURE IF EXISTS Pos_AwardPoints //
CREATE PROCEDURE Pos_AwardPoints(IN pSalID INT)
BEGIN
    DECLARE vCode VARCHAR(50);
    DECLARE vBillNo VARCHAR(50);
    DECLARE vNet DECIMAL(18,2);
    DECLARE vCOID INT;
    DECLARE vPoints DECIMAL(18,2) DEFAULT 0;
    DECLARE vUsed DECIMAL(18,2) DEFAULT 0;
    SELECT m.H_Code, m.Sal_BillNo, m.Sal_NetAmt, m.COID INTO vCode, vBillNo, vNet, vCOID
    FROM SalesMaster m WHERE m.Sal_ID = pSalID;
    DELETE FROM CustomerPoint WHERE Sal_ID = pSalID;
    IF EXISTS (SELECT 1 FROM M_Customer c WHERE c.CU_Code = vCode) AND vCode <> 'CU000' THEN
        IF vNet > 0 THEN
            SELECT IFNULL(MAX(CASE WHEN s.Scheme = 'PP' AND s.ScemePntAmt > 0 THEN FLOOR(vNet / s.ScemePntAmt) * s.SchemeValue
                                   WHEN s.Scheme = 'PE' THEN ROUND(vNet * s.SchemeValue / 100, 2) ELSE 0 END), 0)
            INTO vPoints FROM M_CustomerScheme s WHERE s.SchStatus = 'A';
        END IF;
        SELECT IFNULL(SUM(p.Amount), 0) INTO vUsed FROM SalesPayment p JOIN M_Paymode pm ON pm.PMO_ID = p.PMO_ID
        WHERE p.Sal_ID = pSalID AND pm.PType = 'point';
        IF vUsed > Pos_PointBalance(vCode) THEN
            SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'The Customer Points are not enough.';
        END IF;
        INSERT INTO CustomerPoint (CU_Code, Sal_ID, Sal_BillNo, Points, PointsUsed, COID, EntryDate)
        VALUES (vCode, pSalID, vBillNo, vPoints, vUsed, vCOID, NOW());
    ELSEIF EXISTS (SELECT 1 FROM SalesPayment p JOIN M_Paymode pm ON pm.PMO_ID = p.PMO_ID
                   WHERE p.Sal_ID = pSalID AND pm.PType IN ('point', 'credi') AND p.Amount > 0) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Kindly Select the Customer';
    END IF;
END //

-- Adds one bill line ("M_TRID:Quantity:MRP:SalesRate:TotalDisValue:DiscPer:STaxAmt:STaxID:
-- TotalSales:Sal_Status:SalesManID" and the name) and takes its quantity from the stock at the
-- bill's location. The rate before discount and tax is worked back from the rate charged.
DROP PROCEDURE IF EXISTS Pos_AddLine //
CREATE PROCEDURE Pos_AddLine(IN pSalID INT, IN pLID INT, IN pEntry TEXT, IN pName VARCHAR(150), IN pRno INT)
BEGIN
    DECLARE vTRID INT DEFAULT CAST(Pos_Field(pEntry, 1) AS SIGNED);
    DECLARE vQty DECIMAL(18,3) DEFAULT Pos_Dec(Pos_Field(pEntry, 2));
    DECLARE vRate DECIMAL(18,4) DEFAULT Pos_Dec(Pos_Field(pEntry, 4));
    DECLARE vDis DECIMAL(18,4) DEFAULT Pos_Dec(Pos_Field(pEntry, 5));
    DECLARE vTax DECIMAL(18,4) DEFAULT Pos_Dec(Pos_Field(pEntry, 7));
    DECLARE vTaxType INT DEFAULT IFNULL((SELECT m.TaxType FROM M_MaterialTR t JOIN M_Material m ON m.M_ID = t.M_ID WHERE t.M_TRID = vTRID), 0);
    DECLARE vBase DECIMAL(18,4);
    SET vBase = IF(vTaxType = 1, vRate, ROUND(vRate / (1 + vTax / 100), 2));
    INSERT INTO SalesItems (Sal_ID, M_TRID, MaterialName, Quantity, MRP, SalesRate, Rate, TotalDisValue, DiscPer, STaxAmt,
        STaxID, TaxType, TotalTaxValue, TotalSales, Sal_Status, SalesManID, CostPrice, Rno)
    VALUES (pSalID, vTRID,
        IFNULL(NULLIF(pName, ''), IFNULL((SELECT m.MaterialName FROM M_MaterialTR t JOIN M_Material m ON m.M_ID = t.M_ID WHERE t.M_TRID = vTRID), '')),
        vQty, Pos_Dec(Pos_Field(pEntry, 3)), vRate, vBase + IF(vQty = 0, 0, ROUND(vDis / vQty, 2)), vDis,
        Pos_Dec(Pos_Field(pEntry, 6)), vTax, NULLIF(CAST(Pos_Field(pEntry, 8) AS SIGNED), 0), vTaxType,
        ROUND(IF(vTaxType = 1, ROUND(vRate - vRate / (1 + vTax / 100), 2), vRate - vBase) * vQty, 2),
        Pos_Dec(Pos_Field(pEntry, 9)), Pos_Field(pEntry, 10), NULLIF(CAST(Pos_Field(pEntry, 11) AS SIGNED), 0),
        IFNULL((SELECT t.PurchaseRate FROM M_MaterialTR t WHERE t.M_TRID = vTRID), 0), pRno);
    IF vTRID > 0 THEN
        INSERT INTO M_Stock (M_TRID, LID, S_Quantity) VALUES (vTRID, pLID, -vQty)
        ON DUPLICATE KEY UPDATE S_Quantity = S_Quantity - vQty;
    END IF;
END //

-- The pay modes of a bill from "PMO_ID:Amt:]" entries (amounts of zero are not kept).
DROP PROCEDURE IF EXISTS Pos_SavePayments //
CREATE PROCEDURE Pos_SavePayments(IN pSalID INT, IN pText TEXT)
BEGIN
    DECLARE rest TEXT DEFAULT IFNULL(pText, '');
    DECLARE entry TEXT;
    DELETE FROM SalesPayment WHERE Sal_ID = pSalID;
    WHILE LOCATE(':]', rest) > 0 DO
        SET entry = SUBSTRING_INDEX(rest, ':]', 1);
        SET rest = SUBSTRING(rest, LOCATE(':]', rest) + 2);
        IF Pos_Dec(Pos_Field(entry, 2)) <> 0 THEN
            INSERT INTO SalesPayment (Sal_ID, PMO_ID, Amount)
            VALUES (pSalID, CAST(Pos_Field(entry, 1) AS SIGNED), Pos_Dec(Pos_Field(entry, 2)));
        END IF;
    END WHILE;
END //

-- What a bill prints and what the POS loads: T0 the bill (Sales_Master), T1 its lines with the
-- bill grid's columns (Sales_Items), T2 the free items (FreeItems), T3 its customer (Customer, no
-- row for a walk-in customer), T4 what each pay mode paid (PaymodeType, Amount).
DROP PROCEDURE IF EXISTS Sales_PrintSet //
CREATE PROCEDURE Sales_PrintSet(IN pSalID INT)
BEGIN
    SELECT m.Sal_ID, m.Sal_BillNo, m.Sal_Date, m.Sa_NoItem, m.Sal_Qty, m.Sal_TotAmt, m.GrossAmt, m.Sal_DisPer, m.Sal_DisAmt,
           m.Sal_NetAmt, m.Sal_GivenAmt, m.Sal_BalanceAmt, m.Paymodetxt, m.Sal_Type, m.ReturnAmt, m.ReturnBillNo,
           m.ItemDiscountamt, m.Taxamountinclu, m.Taxamountexclu, m.H_Code,
           IFNULL((SELECT h.HEAD_NAME FROM M_Header h WHERE h.HEAD_Code = m.H_Code LIMIT 1), 'Cash') AS HEAD_NAME,
           IF(m.H_Code = 'CU000', 0, Pos_HeadBalance(m.H_Code, m.COID)) AS ClosingBalance,
           m.Remarks, m.Trno, m.Actype, m.Sal_SYS, m.HomeDelivery, IFNULL(s.St_StaffName, '') AS Cashier,
           IFNULL(c.CompanyName, '') AS CompanyName, IFNULL(l.LocationName, '') AS LocationName
    FROM SalesMaster m
    LEFT JOIN M_Staff s ON s.St_ID = m.Sal_UserID
    LEFT JOIN M_Company c ON c.COID = m.COID
    LEFT JOIN M_Location l ON l.LID = m.Sal_LID
    WHERE m.Sal_ID = pSalID;
    SELECT i.M_TRID, i.MaterialName, IFNULL(v.ShortName, i.MaterialName) AS ShortName, IFNULL(v.MBarcode, '') AS Barcode,
           IFNULL(v.BatchCode, '') AS Batch, i.STaxID, i.STaxAmt,
           IF(i.Quantity = 0, 0, ROUND(i.TotalDisValue / i.Quantity, 2)) AS SaleDiscountamt, i.DiscPer, i.SalesRate,
           i.Quantity, i.TotalSales, i.MRP, i.SalesManID, IF(IFNULL(v.UnitName, 'Number') = 'Number', 'NO', v.UnitName) AS Unit,
           i.Sal_Status, i.Rate, IFNULL(st.S_Quantity, 0) AS S_Quantity, IFNULL(v.FixedPrice, i.Rate) AS FixedPrice, i.TaxType,
           IFNULL(v.DisType, 'S') AS DisType, i.TotalDisValue, i.TotalTaxValue, i.Rno AS SNo, 1 AS `Order`, i.Salit_ID,
           0 AS `Delete`, i.CostPrice, i.Rno
    FROM SalesItems i
    JOIN SalesMaster m ON m.Sal_ID = i.Sal_ID
    LEFT JOIN V_Material v ON v.M_TRID = i.M_TRID
    LEFT JOIN M_Stock st ON st.M_TRID = i.M_TRID AND st.LID = m.Sal_LID
    WHERE i.Sal_ID = pSalID ORDER BY i.Rno;
    SELECT f.GetM_TRID, f.FLIS, f.Qty, f.M_TRID, f.SF_ID, IFNULL(v.MaterialName, '') AS MaterialName
    FROM SalesFree f LEFT JOIN V_Material v ON v.M_TRID = f.M_TRID WHERE f.Sal_ID = pSalID ORDER BY f.SF_ID;
    SELECT c.CU_Code, c.CU_CustomerName, IFNULL(c.CU_MobileNo, '') AS CU_MobileNo, IFNULL(c.CU_address, '') AS CU_address,
           Pos_PointBalance(c.CU_Code) AS CU_Points,
           IFNULL((SELECT p.Points FROM CustomerPoint p WHERE p.Sal_ID = m.Sal_ID), 0) AS BillPoints
    FROM SalesMaster m JOIN M_Customer c ON c.CU_Code = m.H_Code
    WHERE m.Sal_ID = pSalID AND m.H_Code <> 'CU000';
    SELECT pm.PaymodeType, p.Amount FROM SalesPayment p JOIN M_Paymode pm ON pm.PMO_ID = p.PMO_ID
    WHERE p.Sal_ID = pSalID ORDER BY p.SP_ID;
END //

-- 002 Sale._SaveMethod: saves a bill. Customer holds the lines ("...:]" entries), Paymodetxt the
-- pay modes ("PMO_ID:Amt:]"), FreeList the free items ("GetM_TRID:FLIS:Qty:M_TRID:]"). The lines
-- leave the stock of the location, the sales bill number moves on (a number already used gets
-- the next one), the customer's points follow. Returns the bill as Sales_PrintSet gives it.
DROP PROCEDURE IF EXISTS Sales_Insert //
CREATE PROCEDURE Sales_Insert(IN Sal_BillNo VARCHAR(50), IN Sa_NoItem INT, IN Sal_Qty DECIMAL(18,3), IN Sal_TotAmt DECIMAL(18,2),
    IN Sal_DisPer DECIMAL(18,2), IN Sal_DisAmt DECIMAL(18,2), IN Sal_NetAmt DECIMAL(18,2), IN HEADCode VARCHAR(50),
    IN Sal_UserID INT, IN Sal_Date DATETIME, IN Sal_LID INT, IN Sal_Type VARCHAR(2), IN ReturnAmt DECIMAL(18,2), IN COID INT,
    IN Customer TEXT, IN Paymodetxt TEXT, IN BankID VARCHAR(50), IN Sal_SYS VARCHAR(100), IN Sal_GivenAmt DECIMAL(18,2),
    IN Sal_BalanceAmt DECIMAL(18,2), IN FreeList TEXT, IN PaymodeString VARCHAR(200), IN ReturnBillNo VARCHAR(50),
    IN Language INT, IN HomeDelivery INT, IN GrossAmt DECIMAL(18,2), IN ItemDiscountamt DECIMAL(18,2),
    IN ItemDiscountPer DECIMAL(18,2), IN Taxamountinclu DECIMAL(18,2), IN Taxamountexclu DECIMAL(18,2),
    IN SplitBillStatus INT, IN accountType INT, IN remarks VARCHAR(500), IN setTrno INT)
BEGIN
    DECLARE vLID INT DEFAULT IFNULL(Sal_LID, 1);
    DECLARE vCOID INT DEFAULT IFNULL(COID, 1);
    DECLARE vBillNo VARCHAR(50) DEFAULT NULLIF(TRIM(Sal_BillNo), '');
    DECLARE vSalID INT;
    DECLARE vLock INT;
    DECLARE vRno INT DEFAULT 0;
    DECLARE rest TEXT DEFAULT IFNULL(Customer, '');
    DECLARE entry TEXT;
    DECLARE EXIT HANDLER FOR SQLEXCEPTION BEGIN ROLLBACK; RESIGNAL; END;
    IF LOCATE(':]', rest) = 0 THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'No items on the Bill Please Check it.';
    END IF;
    START TRANSACTION;
    -- Bills of other counters wait here, so that no two take the same number (or lock stock rows
    -- in opposite orders).
    SELECT b.BS_ID INTO vLock FROM BillNoSetting b WHERE b.BS_ID = BillNo_Row('SALES', vLID, vCOID) FOR UPDATE;
    IF vBillNo IS NULL OR EXISTS (SELECT 1 FROM SalesMaster m WHERE m.Sal_BillNo = vBillNo AND m.COID = vCOID) THEN
        SET vBillNo = Sales_NextBillNo(vLID, vCOID);
    END IF;
    INSERT INTO SalesMaster (Sal_BillNo, Sa_NoItem, Sal_Qty, Sal_TotAmt, Sal_DisPer, Sal_DisAmt, Sal_NetAmt, GrossAmt,
        ItemDiscountamt, ItemDiscountPer, Taxamountinclu, Taxamountexclu, H_Code, Sal_UserID, Sal_Date, Sal_LID, COID,
        Sal_Type, ReturnAmt, ReturnBillNo, Paymodetxt, BankID, Sal_SYS, Sal_GivenAmt, Sal_BalanceAmt, Language, HomeDelivery,
        SplitBillStatus, Actype, Remarks, Trno, Sal_Status, Sal_CreatedOn)
    VALUES (vBillNo, IFNULL(Sa_NoItem, 0), IFNULL(Sal_Qty, 0), IFNULL(Sal_TotAmt, 0), IFNULL(Sal_DisPer, 0), IFNULL(Sal_DisAmt, 0),
        IFNULL(Sal_NetAmt, 0), IFNULL(GrossAmt, 0), IFNULL(ItemDiscountamt, 0), IFNULL(ItemDiscountPer, 0),
        IFNULL(Taxamountinclu, 0), IFNULL(Taxamountexclu, 0), IFNULL(NULLIF(TRIM(HEADCode), ''), 'CU000'), Sal_UserID,
        IFNULL(Sal_Date, NOW()), vLID, vCOID, IFNULL(NULLIF(Sal_Type, ''), 'SS'), IFNULL(ReturnAmt, 0), NULLIF(TRIM(ReturnBillNo), ''),
        IFNULL(PaymodeString, ''), BankID, Sal_SYS, IFNULL(Sal_GivenAmt, 0), IFNULL(Sal_BalanceAmt, 0), IFNULL(Language, 0),
        IFNULL(HomeDelivery, 0), IFNULL(SplitBillStatus, 0), IFNULL(accountType, 1), IFNULL(remarks, ''), IFNULL(setTrno, 0),
        'A', NOW());
    SET vSalID = LAST_INSERT_ID();
    WHILE LOCATE(':]', rest) > 0 DO
        SET entry = SUBSTRING(rest, 1, LOCATE(':]', rest) - 1);
        SET rest = SUBSTRING(rest, LOCATE(':]', rest) + 2);
        SET vRno = vRno + 1;
        CALL Pos_AddLine(vSalID, vLID, entry, Pos_Rest(entry, 11), vRno);
    END WHILE;
    SET rest = IFNULL(FreeList, '');
    WHILE LOCATE(':]', rest) > 0 DO
        SET entry = SUBSTRING_INDEX(rest, ':]', 1);
        SET rest = SUBSTRING(rest, LOCATE(':]', rest) + 2);
        INSERT INTO SalesFree (Sal_ID, GetM_TRID, FLIS, Qty, M_TRID)
        VALUES (vSalID, CAST(Pos_Field(entry, 1) AS SIGNED), CAST(Pos_Field(entry, 2) AS SIGNED), Pos_Dec(Pos_Field(entry, 3)),
            CAST(Pos_Field(entry, 4) AS SIGNED));
        INSERT INTO M_Stock (M_TRID, LID, S_Quantity) VALUES (CAST(Pos_Field(entry, 4) AS SIGNED), vLID, -Pos_Dec(Pos_Field(entry, 3)))
        ON DUPLICATE KEY UPDATE S_Quantity = S_Quantity - Pos_Dec(Pos_Field(entry, 3));
    END WHILE;
    CALL Pos_SavePayments(vSalID, Paymodetxt);
    CALL Pos_AwardPoints(vSalID);
    CALL BillNo_Advance('SALES', vLID, vCOID);
    COMMIT;
    CALL Sales_PrintSet(vSalID);
END //

-- 002 Sale._SaveUpdate: saves the changes to a bill opened again (found by its number). Each line
-- ends with its state: 'N' a new line, 'M' a stored line (Salit_ID) as it is now, 'D' a stored
-- line taken off the bill; the stock follows the difference. Pay modes, free items and points are
-- set again. Returns the bill as Sales_PrintSet gives it.
DROP PROCEDURE IF EXISTS Sales_Update //
CREATE PROCEDURE Sales_Update(IN Sal_BillNo VARCHAR(50), IN Sa_NoItem INT, IN Sal_Qty DECIMAL(18,3), IN Sal_TotAmt DECIMAL(18,2),
    IN Sal_DisPer DECIMAL(18,2), IN Sal_DisAmt DECIMAL(18,2), IN Sal_NetAmt DECIMAL(18,2), IN HEADCode VARCHAR(50),
    IN Sal_UserID INT, IN Sal_Date DATETIME, IN Sal_LID INT, IN Sal_Type VARCHAR(2), IN ReturnAmt DECIMAL(18,2), IN COID INT,
    IN Customer TEXT, IN Paymodetxt TEXT, IN BankID VARCHAR(50), IN Sal_SYS VARCHAR(100), IN Sal_GivenAmt DECIMAL(18,2),
    IN Sal_BalanceAmt DECIMAL(18,2), IN FreeList TEXT, IN PaymodeString VARCHAR(200), IN ReturnBillNo VARCHAR(50),
    IN Language INT, IN HomeDelivery INT, IN GrossAmt DECIMAL(18,2), IN ItemDiscountamt DECIMAL(18,2),
    IN ItemDiscountPer DECIMAL(18,2), IN Taxamountinclu DECIMAL(18,2), IN Taxamountexclu DECIMAL(18,2),
    IN SplitBillStatus INT, IN accountType INT, IN remarks VARCHAR(500), IN setTrno INT)
BEGIN
    DECLARE vCOID INT DEFAULT IFNULL(COID, 1);
    DECLARE vSalID INT;
    DECLARE vLID INT;
    DECLARE vRno INT;
    DECLARE vState VARCHAR(1);
    DECLARE vItem INT;
    DECLARE vTRID INT;
    DECLARE vOldQty DECIMAL(18,3);
    DECLARE vLock INT;
    DECLARE rest TEXT DEFAULT IFNULL(Customer, '');
    DECLARE entry TEXT;
    DECLARE EXIT HANDLER FOR SQLEXCEPTION BEGIN ROLLBACK; RESIGNAL; END;
    SELECT m.Sal_ID, m.Sal_LID INTO vSalID, vLID FROM SalesMaster m WHERE m.Sal_BillNo = TRIM(Sal_BillNo) AND m.COID = vCOID;
    IF vSalID IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'The Bill is not found.';
    END IF;
    IF LOCATE(':]', rest) = 0 THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'No items on the Bill Please Check it.';
    END IF;
    START TRANSACTION;
    SELECT b.BS_ID INTO vLock FROM BillNoSetting b WHERE b.BS_ID = BillNo_Row('SALES', vLID, vCOID) FOR UPDATE;
    SELECT IFNULL(MAX(i.Rno), 0) INTO vRno FROM SalesItems i WHERE i.Sal_ID = vSalID;
    WHILE LOCATE(':]', rest) > 0 DO
        SET entry = SUBSTRING(rest, 1, LOCATE(':]', rest) - 1);
        SET rest = SUBSTRING(rest, LOCATE(':]', rest) + 2);
        SET vState = Pos_Field(entry, 12);
        SET vItem = CAST(Pos_Field(entry, 13) AS SIGNED);
        IF vState = 'N' OR vItem = 0 THEN
            SET vRno = vRno + 1;
            CALL Pos_AddLine(vSalID, vLID, entry, Pos_Rest(entry, 13), vRno);
        ELSE
            SET vTRID = NULL;
            SELECT i.M_TRID, i.Quantity, i.Rno INTO vTRID, vOldQty, vRno FROM SalesItems i WHERE i.Salit_ID = vItem AND i.Sal_ID = vSalID;
            IF vTRID IS NOT NULL THEN
                IF vTRID > 0 THEN
                    UPDATE M_Stock s SET s.S_Quantity = s.S_Quantity + vOldQty WHERE s.M_TRID = vTRID AND s.LID = vLID;
                END IF;
                DELETE FROM SalesItems WHERE Salit_ID = vItem;
                IF vState <> 'D' THEN
                    CALL Pos_AddLine(vSalID, vLID, entry, Pos_Rest(entry, 13), vRno);
                END IF;
            END IF;
            SELECT IFNULL(MAX(i.Rno), 0) INTO vRno FROM SalesItems i WHERE i.Sal_ID = vSalID;
        END IF;
    END WHILE;
    -- Free items: "GetM_TRID:M_TRID:FLIS:Qty:state:SF_ID:]" (a removed one "M_TRID:GetM_TRID:FLIS:Qty:D:SF_ID:]").
    SET rest = IFNULL(FreeList, '');
    WHILE LOCATE(':]', rest) > 0 DO
        SET entry = SUBSTRING_INDEX(rest, ':]', 1);
        SET rest = SUBSTRING(rest, LOCATE(':]', rest) + 2);
        SET vItem = CAST(Pos_Field(entry, 6) AS SIGNED);
        UPDATE M_Stock s JOIN SalesFree f ON f.M_TRID = s.M_TRID AND s.LID = vLID
        SET s.S_Quantity = s.S_Quantity + f.Qty WHERE f.SF_ID = vItem AND f.Sal_ID = vSalID;
        DELETE FROM SalesFree WHERE SF_ID = vItem AND Sal_ID = vSalID;
        IF Pos_Field(entry, 5) <> 'D' THEN
            INSERT INTO SalesFree (Sal_ID, GetM_TRID, FLIS, Qty, M_TRID)
            VALUES (vSalID, CAST(Pos_Field(entry, 1) AS SIGNED), CAST(Pos_Field(entry, 3) AS SIGNED), Pos_Dec(Pos_Field(entry, 4)),
                CAST(Pos_Field(entry, 2) AS SIGNED));
            INSERT INTO M_Stock (M_TRID, LID, S_Quantity) VALUES (CAST(Pos_Field(entry, 2) AS SIGNED), vLID, -Pos_Dec(Pos_Field(entry, 4)))
            ON DUPLICATE KEY UPDATE S_Quantity = S_Quantity - Pos_Dec(Pos_Field(entry, 4));
        END IF;
    END WHILE;
    UPDATE SalesMaster m SET m.Sa_NoItem = IFNULL(Sa_NoItem, 0), m.Sal_Qty = IFNULL(Sal_Qty, 0), m.Sal_TotAmt = IFNULL(Sal_TotAmt, 0),
        m.Sal_DisPer = IFNULL(Sal_DisPer, 0), m.Sal_DisAmt = IFNULL(Sal_DisAmt, 0), m.Sal_NetAmt = IFNULL(Sal_NetAmt, 0),
        m.GrossAmt = IFNULL(GrossAmt, 0), m.ItemDiscountamt = IFNULL(ItemDiscountamt, 0), m.ItemDiscountPer = IFNULL(ItemDiscountPer, 0),
        m.Taxamountinclu = IFNULL(Taxamountinclu, 0), m.Taxamountexclu = IFNULL(Taxamountexclu, 0),
        m.H_Code = IFNULL(NULLIF(TRIM(HEADCode), ''), 'CU000'), m.Sal_UserID = Sal_UserID, m.Sal_Type = IFNULL(NULLIF(Sal_Type, ''), 'SS'),
        m.ReturnAmt = IFNULL(ReturnAmt, 0), m.ReturnBillNo = IFNULL(NULLIF(TRIM(ReturnBillNo), ''), m.ReturnBillNo),
        m.Paymodetxt = IFNULL(PaymodeString, ''), m.BankID = BankID, m.Sal_GivenAmt = IFNULL(Sal_GivenAmt, 0),
        m.Sal_BalanceAmt = IFNULL(Sal_BalanceAmt, 0), m.HomeDelivery = IFNULL(HomeDelivery, 0),
        m.SplitBillStatus = IFNULL(SplitBillStatus, 0), m.Actype = IFNULL(accountType, 1), m.Remarks = IFNULL(remarks, ''),
        m.Trno = IFNULL(setTrno, 0), m.Sal_ModifiedDate = NOW()
    WHERE m.Sal_ID = vSalID;
    CALL Pos_SavePayments(vSalID, Paymodetxt);
    CALL Pos_AwardPoints(vSalID);
    COMMIT;
    CALL Sales_PrintSet(vSalID);
END //

-- 002 Sale.BillSelectorload (open bill): T0 the bill, T1 its lines, T2 its pay modes, T3 its free
-- items (the free-item table's columns).
DROP PROCEDURE IF EXISTS Get_Bill //
CREATE PROCEDURE Get_Bill(IN Sal_ID INT)
BEGIN
    DECLARE vID INT DEFAULT Sal_ID;
    SELECT m.Sal_ID, m.Sal_BillNo, m.Sal_Date, m.Sa_NoItem, m.Sal_Qty, m.Sal_TotAmt, m.Sal_DisPer, m.Sal_DisAmt, m.Sal_NetAmt,
           m.GrossAmt, m.H_Code, m.Trno, m.Actype, m.Remarks, m.Sal_Type, m.Paymodetxt
    FROM SalesMaster m WHERE m.Sal_ID = vID AND m.Sal_Status = 'A';
    SELECT i.M_TRID, i.MaterialName, IFNULL(v.ShortName, i.MaterialName) AS ShortName, IFNULL(v.MBarcode, '') AS Barcode,
           IFNULL(v.BatchCode, '') AS Batch, i.STaxID, i.STaxAmt,
           IF(i.Quantity = 0, 0, ROUND(i.TotalDisValue / i.Quantity, 2)) AS SaleDiscountamt, i.DiscPer, i.SalesRate,
           i.Quantity, i.TotalSales, i.MRP, i.SalesManID, IF(IFNULL(v.UnitName, 'Number') = 'Number', 'NO', v.UnitName) AS Unit,
           i.Sal_Status, i.Rate, IFNULL(st.S_Quantity, 0) AS S_Quantity, IFNULL(v.FixedPrice, i.Rate) AS FixedPrice, i.TaxType,
           IFNULL(v.DisType, 'S') AS DisType, i.TotalDisValue, i.TotalTaxValue, i.Rno AS SNo, 1 AS `Order`, i.Salit_ID,
           0 AS `Delete`, i.CostPrice, i.Rno
    FROM SalesItems i
    JOIN SalesMaster m ON m.Sal_ID = i.Sal_ID
    LEFT JOIN V_Material v ON v.M_TRID = i.M_TRID
    LEFT JOIN M_Stock st ON st.M_TRID = i.M_TRID AND st.LID = m.Sal_LID
    WHERE i.Sal_ID = vID AND m.Sal_Status = 'A' ORDER BY i.Rno;
    SELECT p.Sal_ID, p.PMO_ID, pm.PaymodeType, pm.PType, p.Amount FROM SalesPayment p JOIN M_Paymode pm ON pm.PMO_ID = p.PMO_ID
    WHERE p.Sal_ID = vID ORDER BY p.SP_ID;
    SELECT f.GetM_TRID, f.FLIS, f.Qty, f.M_TRID, f.SF_ID FROM SalesFree f WHERE f.Sal_ID = vID ORDER BY f.SF_ID;
END //

-- 002 Sale (recent bill, print last bill) and the sales report's preview: the last bill this
-- counter (Sal_Sys) saved at the location, or bill Sal_Gid when one is given, as Sales_PrintSet
-- gives it. Print and Language do not change what is returned.
DROP PROCEDURE IF EXISTS GetLastBill //
CREATE PROCEDURE GetLastBill(IN Sal_Sys VARCHAR(100), IN COID INT, IN Sal_LID INT, IN Print VARCHAR(5), IN Language INT, IN Sal_Gid INT)
BEGIN
    DECLARE vID INT;
    IF IFNULL(Sal_Gid, 0) > 0 THEN
        SELECT m.Sal_ID INTO vID FROM SalesMaster m WHERE m.Sal_ID = Sal_Gid AND m.Sal_Status = 'A';
    ELSE
        SELECT MAX(m.Sal_ID) INTO vID FROM SalesMaster m
        WHERE m.Sal_Status = 'A' AND m.Sal_SYS = Sal_Sys AND (Sal_LID IS NULL OR m.Sal_LID = Sal_LID)
          AND (COID IS NULL OR m.COID = COID);
    END IF;
    IF vID IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'No Bill Found.';
    END IF;
    CALL Sales_PrintSet(vID);
END //

-- 002 dbClass.PrintSelectedBill (bill list Print, sales report Bill Print): one bill as
-- Sales_PrintSet gives it.
DROP PROCEDURE IF EXISTS SelectedBillPrint //
CREATE PROCEDURE SelectedBillPrint(IN Sal_ID INT, IN Language INT)
BEGIN
    DECLARE vID INT DEFAULT Sal_ID;
    IF NOT EXISTS (SELECT 1 FROM SalesMaster m WHERE m.Sal_ID = vID AND m.Sal_Status = 'A') THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'No Bill Found.';
    END IF;
    CALL Sales_PrintSet(vID);
END //

-- 002 frmSelectbill (the POS's open bill, reprint) and the sales master report: the bills of the
-- days frmdate to todate at the location (exeStatus 0, the POS: only this counter's, Sal_Sys);
-- T0 the bills, T1 their lines, T2 their pay modes, T3 the taxes.
DROP PROCEDURE IF EXISTS SalesMaster_rpt //
CREATE PROCEDURE SalesMaster_rpt(IN frmdate DATETIME, IN todate DATETIME, IN COID INT, IN LID INT, IN exeStatus INT, IN Sal_Sys VARCHAR(100))
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tmp_SalesRpt;
    CREATE TEMPORARY TABLE tmp_SalesRpt (Sal_ID INT PRIMARY KEY);
    INSERT INTO tmp_SalesRpt (Sal_ID)
    SELECT m.Sal_ID FROM SalesMaster m
    WHERE m.Sal_Status = 'A' AND DATE(m.Sal_Date) BETWEEN DATE(IFNULL(frmdate, CURDATE())) AND DATE(IFNULL(todate, CURDATE()))
      AND (COID IS NULL OR m.COID = COID) AND (LID IS NULL OR m.Sal_LID = LID)
      AND (IFNULL(exeStatus, 0) = 1 OR m.Sal_SYS = Sal_Sys);
    SELECT m.Sal_ID, m.Sal_BillNo, m.Sa_NoItem, m.Sal_Qty, m.Sal_TotAmt, m.Sal_DisPer, m.Sal_DisAmt, m.Sal_NetAmt,
           IFNULL((SELECT h.HEAD_NAME FROM M_Header h WHERE h.HEAD_Code = m.H_Code LIMIT 1), 'Cash') AS HEAD_NAME, m.H_Code,
           m.Paymodetxt AS Type, m.Sal_UserID, m.Sal_LID, m.COID AS Sal_COID, m.Sal_Date, m.Sal_Type, m.Sal_SYS,
           m.Sal_ModifiedDate, m.ReturnBillNo AS SalExchangeBill, m.HomeDelivery
    FROM SalesMaster m JOIN tmp_SalesRpt t ON t.Sal_ID = m.Sal_ID ORDER BY m.Sal_ID;
    SELECT i.Sal_ID, IFNULL(v.MBarcode, '') AS MBarcode, IFNULL(v.BatchCode, '') AS BatchCode, i.MaterialName,
           IFNULL(v.MaterialCategory, '') AS MaterialCategory, IFNULL(v.DesignName, '') AS DesignName,
           IFNULL(v.C_Colorname, '') AS C_Colorname, IFNULL(v.BrandName, '') AS BrandName, i.MRP AS Sal_MRP,
           i.STaxID AS Sal_TaxID, i.DiscPer AS Sal_DisPer, i.CostPrice AS Cost_Unit, i.SalesRate AS Sal_SaleRate,
           i.Quantity AS Sal_Qty, i.TotalSales AS TotalAmt
    FROM SalesItems i JOIN tmp_SalesRpt t ON t.Sal_ID = i.Sal_ID LEFT JOIN V_Material v ON v.M_TRID = i.M_TRID
    ORDER BY i.Sal_ID, i.Rno;
    SELECT p.Sal_ID, pm.PaymodeType AS PayModeType, p.Amount
    FROM SalesPayment p JOIN tmp_SalesRpt t ON t.Sal_ID = p.Sal_ID JOIN M_Paymode pm ON pm.PMO_ID = p.PMO_ID
    ORDER BY p.Sal_ID, p.SP_ID;
    SELECT t.THID, t.Taxheader FROM M_TaxHeader t ORDER BY t.THID;
    DROP TEMPORARY TABLE IF EXISTS tmp_SalesRpt;
END //

-- 002 Sale._SaveMethod (return bill dialog): mode 'A' answers "1" when invoiceno is an active
-- sales bill that goods can be returned against, else "0".
DROP PROCEDURE IF EXISTS sp_validateReturnOther //
CREATE PROCEDURE sp_validateReturnOther(IN mode VARCHAR(5), IN invoiceno VARCHAR(50), IN test VARCHAR(5))
BEGIN
    SELECT IF(EXISTS (SELECT 1 FROM SalesMaster m WHERE m.Sal_BillNo = TRIM(invoiceno) AND m.Sal_Status = 'A'
                      AND m.Sal_Type = 'SS' AND m.Sal_NetAmt > 0), '1', '0') AS Valid;
END //

-- 002 Sale (Delete key, Delete Item): records a line deleted from a bill.
DROP PROCEDURE IF EXISTS sp_itemdelete_save //
CREATE PROCEDURE sp_itemdelete_save(IN mode VARCHAR(5), IN psdl_invoice_billno VARCHAR(50), IN psdl_invoice_procode INT,
    IN psdl_invoice_description VARCHAR(150), IN psdl_invoice_netamt DECIMAL(18,2), IN psdl_invoice_reason VARCHAR(200),
    IN psdl_invoice_pcname VARCHAR(100), IN psdl_invoice_shiftno INT, IN psdl_invoice_dayno INT, IN psdl_invoice_comid INT,
    IN psdl_invoice_locid INT, IN psdl_invoice_userid INT)
BEGIN
    IF mode = 'I' THEN
        INSERT INTO ItemDeleteLog (BillNo, M_TRID, Description, NetAmt, Reason, PCName, ShiftNo, DayNo, COID, LID, UserID, DeletedOn)
        VALUES (psdl_invoice_billno, psdl_invoice_procode, psdl_invoice_description, IFNULL(psdl_invoice_netamt, 0),
            psdl_invoice_reason, psdl_invoice_pcname, IFNULL(psdl_invoice_shiftno, 0), IFNULL(psdl_invoice_dayno, 0),
            psdl_invoice_comid, psdl_invoice_locid, psdl_invoice_userid, NOW());
    END IF;
END //

-- 002 frmPOSPayMode: T0 the active pay modes with an amount of 0 to fill in, T1 the customers to
-- bill a credit or points payment to (Code, Name, MobileNo, Type), T2 the banks of a card payment
-- (the ledger heads of group 'Bank Accounts'), T3 each customer's points left (H_Code, BalAmt).
DROP PROCEDURE IF EXISTS Paymode_AC //
CREATE PROCEDURE Paymode_AC()
BEGIN
    SELECT p.PMO_ID, p.PaymodeType, p.PType, CAST(0 AS DECIMAL(18,2)) AS Amt FROM M_Paymode p
    WHERE p.PMO_Status = 'A' ORDER BY p.PMO_ID;
    SELECT c.CU_Code AS Code, c.CU_CustomerName AS Name, IFNULL(c.CU_MobileNo, '') AS MobileNo, 'CU' AS Type
    FROM M_Customer c WHERE c.CU_Status = 'A' ORDER BY c.CU_CustomerName;
    SELECT h.HEAD_Code AS H_code, h.HEAD_NAME AS Head_Name FROM M_Header h
    WHERE h.HEAD_GROUP = 'Bank Accounts' AND h.HEAD_Status = 'A' ORDER BY h.HEAD_NAME;
    SELECT c.CU_Code AS H_Code, Pos_PointBalance(c.CU_Code) AS BalAmt FROM M_Customer c ORDER BY c.CU_Code;
END //

-- 002 dbClass.GetCustomerLastVists: a customer's last bill (S_Code is the customer's code or the
-- name the bill's customer box shows) and the days since.
DROP PROCEDURE IF EXISTS CustomerLastVisit //
CREATE PROCEDURE CustomerLastVisit(IN S_Code VARCHAR(150))
BEGIN
    SELECT m.Sal_BillNo AS BillNo, m.Sal_Date AS BillDate, DATEDIFF(CURDATE(), DATE(m.Sal_Date)) AS DayCount
    FROM SalesMaster m
    WHERE m.Sal_Status = 'A' AND m.H_Code <> 'CU000'
      AND m.H_Code IN (SELECT c.CU_Code FROM M_Customer c WHERE c.CU_Code = S_Code OR c.CU_CustomerName = S_Code)
    ORDER BY m.Sal_ID DESC LIMIT 1;
END //

-- 002 frmSalesMasterrpt "Set Customerpoints" (and every bill saved for a customer): the bill
-- Sal_BillNo is billed to customer CU_Code and gets its points.
DROP PROCEDURE IF EXISTS AddCustomerPoint //
CREATE PROCEDURE AddCustomerPoint(IN CU_Code VARCHAR(50), IN Sal_BillNo VARCHAR(50), IN COID INT)
BEGIN
    DECLARE vSalID INT;
    SELECT m.Sal_ID INTO vSalID FROM SalesMaster m WHERE m.Sal_BillNo = TRIM(Sal_BillNo) AND (COID IS NULL OR m.COID = COID) LIMIT 1;
    IF vSalID IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'The Bill is not found.';
    END IF;
    UPDATE SalesMaster m SET m.H_Code = IFNULL(NULLIF(TRIM(CU_Code), ''), 'CU000') WHERE m.Sal_ID = vSalID;
    CALL Pos_AwardPoints(vSalID);
END //

-- 002 clsSMSCode.ReadSMSSettings: the SMS gateway (first row).
DROP PROCEDURE IF EXISTS SMSReading //
CREATE PROCEDURE SMSReading()
BEGIN
    SELECT s.SMSSecCode, s.SenderID, s.SMSURL, s.SMSUserName, s.SMSMessage FROM SMSSettings s ORDER BY s.SMS_ID LIMIT 1;
END //

-- What a counter took since it opened (for CounterChk): bills, their total, returns and the cash
-- now in the drawer (opening cash plus cash received, less cash paid back on returns).
DROP PROCEDURE IF EXISTS Pos_CounterTotals //
CREATE PROCEDURE Pos_CounterTotals(IN pCountID INT)
BEGIN
    SELECT IFNULL(SUM(m.Sal_NetAmt), 0) AS totBillAmt, COUNT(m.Sal_ID) AS BillCount, IFNULL(SUM(m.ReturnAmt), 0) AS ReturnAmt,
           c.OpeningAmt + IFNULL((SELECT SUM(p.Amount * SIGN(m2.Sal_NetAmt)) FROM SalesMaster m2
                                  JOIN SalesPayment p ON p.Sal_ID = m2.Sal_ID JOIN M_Paymode pm ON pm.PMO_ID = p.PMO_ID
                                  WHERE pm.PType = 'cash' AND m2.Sal_Status = 'A' AND m2.Sal_SYS = c.CounterName
                                    AND m2.Sal_LID = c.LID AND m2.COID = c.COID AND m2.Sal_CreatedOn >= c.OpeningDate
                                    AND (c.ClosingDate IS NULL OR m2.Sal_CreatedOn <= c.ClosingDate)), 0) AS TotalAmt
    FROM M_Counter c
    LEFT JOIN SalesMaster m ON m.Sal_Status = 'A' AND m.Sal_SYS = c.CounterName AND m.Sal_LID = c.LID AND m.COID = c.COID
         AND m.Sal_CreatedOn >= c.OpeningDate AND (c.ClosingDate IS NULL OR m.Sal_CreatedOn <= c.ClosingDate)
    WHERE c.CountID = pCountID
    GROUP BY c.CountID, c.OpeningAmt, c.CounterName, c.LID, c.COID, c.OpeningDate, c.ClosingDate;
END //

-- 002 frmCounterDenamnation: this machine's open counter. Open: T0 its denominations, T1 the
-- counter (CountID, OpeningAmt, OpeningDate), T2 what it took (Pos_CounterTotals). None open: an
-- empty T0 and T1 only, so the form starts a new counter.
DROP PROCEDURE IF EXISTS CounterChk //
CREATE PROCEDURE CounterChk(IN CounterName VARCHAR(100), IN LID INT, IN COID INT)
BEGIN
    DECLARE vID INT;
    SELECT MAX(c.CountID) INTO vID FROM M_Counter c
    WHERE c.CounterName = CounterName AND c.Status = 'O' AND c.LID = IFNULL(LID, 1) AND c.COID = IFNULL(COID, 1);
    SELECT d.OpeningRupees, d.OpeningRCount, d.OTotal, d.ClosingRupees, d.ClosingCount, d.CTotal, d.DenID
    FROM CounterDetails d WHERE d.CountID = vID ORDER BY d.DenID;
    SELECT c.CountID, c.CounterName, c.OpeningAmt, c.OpeningDate FROM M_Counter c WHERE c.CountID = vID;
    IF vID IS NOT NULL THEN
        CALL Pos_CounterTotals(vID);
    END IF;
END //

-- 002 frmCounterDenamnation (Open): opens the machine's counter with its opening cash; a counter
-- already open is refused. Returns the new CountID.
DROP PROCEDURE IF EXISTS M_Counter_Insert //
CREATE PROCEDURE M_Counter_Insert(IN CounterName VARCHAR(100), IN OSt_ID INT, IN OpeningAmt DECIMAL(18,2), IN LID INT, IN COID INT)
BEGIN
    IF EXISTS (SELECT 1 FROM M_Counter c WHERE c.CounterName = CounterName AND c.Status = 'O'
               AND c.LID = IFNULL(LID, 1) AND c.COID = IFNULL(COID, 1)) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'The Counter is already Open.';
    END IF;
    INSERT INTO M_Counter (CounterName, LID, COID, OSt_ID, OpeningAmt, OpeningDate, Status)
    VALUES (CounterName, IFNULL(LID, 1), IFNULL(COID, 1), OSt_ID, IFNULL(OpeningAmt, 0), NOW(), 'O');
    SELECT LAST_INSERT_ID() AS CountID;
END //

-- 002 frmCounterDenamnation: one denomination of the opening cash (its closing row starts empty).
DROP PROCEDURE IF EXISTS CounterDetails_Insert //
CREATE PROCEDURE CounterDetails_Insert(IN OpeningRupees DECIMAL(18,2), IN OpeningRCount INT, IN DenID INT, IN CountID INT)
BEGIN
    INSERT INTO CounterDetails (CountID, OpeningRupees, OpeningRCount, OTotal, ClosingRupees, ClosingCount, CTotal)
    VALUES (CountID, IFNULL(OpeningRupees, 0), IFNULL(OpeningRCount, 0), IFNULL(OpeningRupees, 0) * IFNULL(OpeningRCount, 0),
        IFNULL(OpeningRupees, 0), 0, 0);
END //

-- 002 frmCounterDenamnation (Close): the closing count of one denomination (DenID) of the counter.
DROP PROCEDURE IF EXISTS CounterDetails_Update //
CREATE PROCEDURE CounterDetails_Update(IN ClosingRupees DECIMAL(18,2), IN ClosingCount INT, IN DenID INT, IN CountID INT)
BEGIN
    UPDATE CounterDetails d SET d.ClosingRupees = IFNULL(ClosingRupees, d.ClosingRupees), d.ClosingCount = IFNULL(ClosingCount, 0),
        d.CTotal = IFNULL(ClosingRupees, d.ClosingRupees) * IFNULL(ClosingCount, 0)
    WHERE d.DenID = DenID AND d.CountID = CountID;
END //

-- 002 frmCounterDenamnation (Close): closes counter CountID with the cash counted and what it
-- took. Returns the CountID.
DROP PROCEDURE IF EXISTS M_Counter_Update //
CREATE PROCEDURE M_Counter_Update(IN ClosingAmt DECIMAL(18,2), IN TotBillAmt DECIMAL(18,2), IN CSt_ID INT, IN LID INT, IN COID INT,
    IN CountID INT, IN ReturnAmt DECIMAL(18,2), IN TotalAmt DECIMAL(18,2), IN BillCount INT, IN CounterName VARCHAR(100))
BEGIN
    IF NOT EXISTS (SELECT 1 FROM M_Counter c WHERE c.CountID = CountID AND c.Status = 'O') THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'The Counter is not Open.';
    END IF;
    UPDATE M_Counter c SET c.ClosingAmt = IFNULL(ClosingAmt, 0), c.TotBillAmt = IFNULL(TotBillAmt, 0), c.CSt_ID = CSt_ID,
        c.ReturnAmt = IFNULL(ReturnAmt, 0), c.TotalAmt = IFNULL(TotalAmt, 0), c.BillCount = IFNULL(BillCount, 0),
        c.ClosingDate = NOW(), c.Status = 'C'
    WHERE c.CountID = CountID;
    SELECT CountID AS CountID;
END //

-- 002 frmCounterDenamnation print: T0 the counter (M_Counter), T1 its denominations
-- (CounterDetails), T2 what it took by pay mode (M_tot), T3 its expenses (CounterExp; the POS
-- records none).
DROP PROCEDURE IF EXISTS GetDenomination_rpt //
CREATE PROCEDURE GetDenomination_rpt(IN CountID INT)
BEGIN
    DECLARE vID INT DEFAULT CountID;
    SELECT c.CountID, c.CounterName, c.OpeningDate, c.ClosingDate, c.OpeningAmt, c.ClosingAmt, c.TotBillAmt, c.BillCount,
           c.ReturnAmt, c.TotalAmt, c.ClosingAmt - c.TotalAmt AS Difference, IFNULL(o.St_StaffName, '') AS OpenedBy,
           IFNULL(s.St_StaffName, '') AS ClosedBy
    FROM M_Counter c LEFT JOIN M_Staff o ON o.St_ID = c.OSt_ID LEFT JOIN M_Staff s ON s.St_ID = c.CSt_ID
    WHERE c.CountID = vID;
    SELECT d.DenID, d.OpeningRupees, d.OpeningRCount, d.OTotal, d.ClosingRupees, d.ClosingCount, d.CTotal
    FROM CounterDetails d WHERE d.CountID = vID ORDER BY d.DenID;
    SELECT pm.PaymodeType, SUM(p.Amount * SIGN(m.Sal_NetAmt)) AS Amount
    FROM M_Counter c
    JOIN SalesMaster m ON m.Sal_Status = 'A' AND m.Sal_SYS = c.CounterName AND m.Sal_LID = c.LID AND m.COID = c.COID
         AND m.Sal_CreatedOn >= c.OpeningDate AND (c.ClosingDate IS NULL OR m.Sal_CreatedOn <= c.ClosingDate)
    JOIN SalesPayment p ON p.Sal_ID = m.Sal_ID JOIN M_Paymode pm ON pm.PMO_ID = p.PMO_ID
    WHERE c.CountID = vID GROUP BY pm.PMO_ID, pm.PaymodeType ORDER BY pm.PMO_ID;
    SELECT CAST('' AS CHAR(100)) AS ExpName, CAST(0 AS DECIMAL(18,2)) AS Amount FROM DUAL WHERE 1 = 0;
END //

DELIMITER ;
