-- Stored procedures of the sales order / quotation job (SalesOrder, Sale's "Sales Order" item,
-- frmSelectbill's "SQ" list), named as the callers pass them. The split-string helpers Pos_Field,
-- Pos_Rest and Pos_Dec are in procedures_pos.sql, BillNo_Row/BillNo_Advance in
-- procedures_settings.sql. A quotation moves no stock and earns no points.
SET sql_mode = '';
DELIMITER //

-- Adds one quotation line ("M_TRID:Quantity:MRP:SalesRate:TotalDisValue:DiscPer:STaxAmt:STaxID:
-- TotalSales:Sal_Status:SalesManID" and the name); the rate before discount and tax is worked
-- back from the rate charged, as for a bill line. pID keeps a stored line's ID when it is
-- written again (NULL for a new line).
DROP PROCEDURE IF EXISTS Quote_AddLine //
CREATE PROCEDURE Quote_AddLine(IN pSalID INT, IN pEntry TEXT, IN pName VARCHAR(150), IN pRno INT, IN pID INT)
BEGIN
    DECLARE vTRID INT DEFAULT CAST(Pos_Field(pEntry, 1) AS SIGNED);
    DECLARE vQty DECIMAL(18,3) DEFAULT Pos_Dec(Pos_Field(pEntry, 2));
    DECLARE vRate DECIMAL(18,4) DEFAULT Pos_Dec(Pos_Field(pEntry, 4));
    DECLARE vDis DECIMAL(18,4) DEFAULT Pos_Dec(Pos_Field(pEntry, 5));
    DECLARE vTax DECIMAL(18,4) DEFAULT Pos_Dec(Pos_Field(pEntry, 7));
    DECLARE vTaxType INT DEFAULT IFNULL((SELECT m.TaxType FROM M_MaterialTR t JOIN M_Material m ON m.M_ID = t.M_ID WHERE t.M_TRID = vTRID), 0);
    DECLARE vBase DECIMAL(18,4);
    SET vBase = IF(vTaxType = 1, vRate, ROUND(vRate / (1 + vTax / 100), 2));
    INSERT INTO SalesQuoteItems (Salit_ID, Sal_ID, M_TRID, MaterialName, Quantity, MRP, SalesRate, Rate, TotalDisValue, DiscPer,
        STaxAmt, STaxID, TaxType, TotalTaxValue, TotalSales, Sal_Status, SalesManID, CostPrice, Rno)
    VALUES (pID, pSalID, vTRID,
        IFNULL(NULLIF(pName, ''), IFNULL((SELECT m.MaterialName FROM M_MaterialTR t JOIN M_Material m ON m.M_ID = t.M_ID WHERE t.M_TRID = vTRID), '')),
        vQty, Pos_Dec(Pos_Field(pEntry, 3)), vRate, vBase + IF(vQty = 0, 0, ROUND(vDis / vQty, 2)), vDis,
        Pos_Dec(Pos_Field(pEntry, 6)), vTax, NULLIF(CAST(Pos_Field(pEntry, 8) AS SIGNED), 0), vTaxType,
        ROUND(IF(vTaxType = 1, ROUND(vRate - vRate / (1 + vTax / 100), 2), vRate - vBase) * vQty, 2),
        Pos_Dec(Pos_Field(pEntry, 9)), Pos_Field(pEntry, 10), NULLIF(CAST(Pos_Field(pEntry, 11) AS SIGNED), 0),
        IFNULL((SELECT t.PurchaseRate FROM M_MaterialTR t WHERE t.M_TRID = vTRID), 0), pRno);
END //

-- What a quotation prints (clsBillPrint.Bill2Quote): T0 the quotation (Sales_Master), T1 its
-- lines (Sales_Items), T2 its free items, T3 its customer (no row for a walk-in customer).
DROP PROCEDURE IF EXISTS Quote_PrintSet //
CREATE PROCEDURE Quote_PrintSet(IN pSalID INT)
BEGIN
    SELECT m.Sal_ID, m.Sal_BillNo, m.Sal_Date, m.Sa_NoItem, m.Sal_Qty, m.Sal_TotAmt, m.GrossAmt, m.Sal_DisPer, m.Sal_DisAmt,
           m.Sal_NetAmt, m.Sal_GivenAmt, m.Sal_BalanceAmt, m.Paymodetxt, m.Sal_Type, m.ReturnAmt, m.ReturnBillNo,
           m.ItemDiscountamt, m.Taxamountinclu, m.Taxamountexclu, m.H_Code,
           IFNULL((SELECT h.HEAD_NAME FROM M_Header h WHERE h.HEAD_Code = m.H_Code LIMIT 1), 'Cash') AS HEAD_NAME,
           m.Remarks, m.Trno, m.Actype, m.Sal_SYS, m.HomeDelivery, IFNULL(s.St_StaffName, '') AS Cashier,
           IFNULL(c.CompanyName, '') AS CompanyName, IFNULL(l.LocationName, '') AS LocationName
    FROM SalesQuoteMaster m
    LEFT JOIN M_Staff s ON s.St_ID = m.Sal_UserID
    LEFT JOIN M_Company c ON c.COID = m.COID
    LEFT JOIN M_Location l ON l.LID = m.Sal_LID
    WHERE m.Sal_ID = pSalID;
    SELECT i.M_TRID, i.MaterialName, IFNULL(v.ShortName, i.MaterialName) AS ShortName, IFNULL(v.MBarcode, '') AS Barcode,
           i.STaxID, i.STaxAmt, i.DiscPer, i.SalesRate, i.Quantity, i.TotalSales, i.MRP, i.Rate, i.TotalDisValue,
           i.TotalTaxValue, i.Rno AS SNo
    FROM SalesQuoteItems i LEFT JOIN V_Material v ON v.M_TRID = i.M_TRID
    WHERE i.Sal_ID = pSalID ORDER BY i.Rno;
    SELECT f.GetM_TRID, f.FLIS, f.Qty, f.M_TRID, IFNULL(v.MaterialName, '') AS MaterialName
    FROM SalesQuoteFree f LEFT JOIN V_Material v ON v.M_TRID = f.M_TRID WHERE f.Sal_ID = pSalID ORDER BY f.SF_ID;
    SELECT c.CU_Code, c.CU_CustomerName, IFNULL(c.CU_MobileNo, '') AS CU_MobileNo, IFNULL(c.CU_address, '') AS CU_address
    FROM SalesQuoteMaster m JOIN M_Customer c ON c.CU_Code = m.H_Code
    WHERE m.Sal_ID = pSalID AND m.H_Code <> 'CU000';
END //

-- 002 SalesOrder._SaveMethod: saves a quotation. Customer holds the lines ("...:]" entries),
-- FreeList the free items ("GetM_TRID:FLIS:Qty:M_TRID:]"). The quotation number moves on (a
-- number already used gets the next one). Returns the quotation as Quote_PrintSet gives it.
DROP PROCEDURE IF EXISTS Sales_InsertQuote //
CREATE PROCEDURE Sales_InsertQuote(IN Sal_BillNo VARCHAR(50), IN Sa_NoItem INT, IN Sal_Qty DECIMAL(18,3), IN Sal_TotAmt DECIMAL(18,2),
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
    DECLARE vRno INT DEFAULT 0;
    DECLARE rest TEXT DEFAULT IFNULL(Customer, '');
    DECLARE entry TEXT;
    DECLARE EXIT HANDLER FOR SQLEXCEPTION BEGIN ROLLBACK; RESIGNAL; END;
    IF LOCATE(':]', rest) = 0 THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'No items on the Bill Please Check it.';
    END IF;
    START TRANSACTION;
    IF vBillNo IS NULL OR EXISTS (SELECT 1 FROM SalesQuoteMaster m WHERE m.Sal_BillNo = vBillNo AND m.COID = vCOID) THEN
        SET vBillNo = (SELECT CONCAT(b.Alpa, b.Year, IF(CHAR_LENGTH(b.BillNumber) >= 4, b.BillNumber, LPAD(b.BillNumber, 4, '0')))
                       FROM BillNoSetting b WHERE b.BS_ID = BillNo_Row('SQuote', vLID, vCOID));
    END IF;
    INSERT INTO SalesQuoteMaster (Sal_BillNo, Sa_NoItem, Sal_Qty, Sal_TotAmt, Sal_DisPer, Sal_DisAmt, Sal_NetAmt, GrossAmt,
        ItemDiscountamt, ItemDiscountPer, Taxamountinclu, Taxamountexclu, H_Code, Sal_UserID, Sal_Date, Sal_LID, COID,
        Sal_Type, ReturnAmt, ReturnBillNo, Paymodetxt, PaymodeAmounts, BankID, Sal_SYS, Sal_GivenAmt, Sal_BalanceAmt, Language,
        HomeDelivery, SplitBillStatus, Actype, Remarks, Trno, Sal_Status, Sal_CreatedOn)
    VALUES (vBillNo, IFNULL(Sa_NoItem, 0), IFNULL(Sal_Qty, 0), IFNULL(Sal_TotAmt, 0), IFNULL(Sal_DisPer, 0), IFNULL(Sal_DisAmt, 0),
        IFNULL(Sal_NetAmt, 0), IFNULL(GrossAmt, 0), IFNULL(ItemDiscountamt, 0), IFNULL(ItemDiscountPer, 0),
        IFNULL(Taxamountinclu, 0), IFNULL(Taxamountexclu, 0), IFNULL(NULLIF(TRIM(HEADCode), ''), 'CU000'), Sal_UserID,
        IFNULL(Sal_Date, NOW()), vLID, vCOID, IFNULL(NULLIF(Sal_Type, ''), 'SQ'), IFNULL(ReturnAmt, 0), NULLIF(TRIM(ReturnBillNo), ''),
        IFNULL(PaymodeString, ''), IFNULL(Paymodetxt, ''), BankID, Sal_SYS, IFNULL(Sal_GivenAmt, 0), IFNULL(Sal_BalanceAmt, 0),
        IFNULL(Language, 0), IFNULL(HomeDelivery, 0), IFNULL(SplitBillStatus, 0), IFNULL(accountType, 1), IFNULL(remarks, ''),
        IFNULL(setTrno, 0), 'A', NOW());
    SET vSalID = LAST_INSERT_ID();
    WHILE LOCATE(':]', rest) > 0 DO
        SET entry = SUBSTRING(rest, 1, LOCATE(':]', rest) - 1);
        SET rest = SUBSTRING(rest, LOCATE(':]', rest) + 2);
        SET vRno = vRno + 1;
        CALL Quote_AddLine(vSalID, entry, Pos_Rest(entry, 11), vRno, NULL);
    END WHILE;
    SET rest = IFNULL(FreeList, '');
    WHILE LOCATE(':]', rest) > 0 DO
        SET entry = SUBSTRING_INDEX(rest, ':]', 1);
        SET rest = SUBSTRING(rest, LOCATE(':]', rest) + 2);
        INSERT INTO SalesQuoteFree (Sal_ID, GetM_TRID, FLIS, Qty, M_TRID)
        VALUES (vSalID, CAST(Pos_Field(entry, 1) AS SIGNED), CAST(Pos_Field(entry, 2) AS SIGNED), Pos_Dec(Pos_Field(entry, 3)),
            CAST(Pos_Field(entry, 4) AS SIGNED));
    END WHILE;
    CALL BillNo_Advance('SQuote', vLID, vCOID);
    COMMIT;
    CALL Quote_PrintSet(vSalID);
END //

-- 002 SalesOrder._SaveUpdate: saves the changes to a quotation opened again (found by its number;
-- one already taken into a bill is refused). Each line ends with its state: 'N' a new line, 'M' a
-- stored line (Salit_ID) as it is now, 'D' a stored line taken off. Free items come as
-- "GetM_TRID:M_TRID:FLIS:Qty:state:SF_ID:]". Returns the quotation as Quote_PrintSet gives it.
DROP PROCEDURE IF EXISTS Sales_UpdateQuote //
CREATE PROCEDURE Sales_UpdateQuote(IN Sal_BillNo VARCHAR(50), IN Sa_NoItem INT, IN Sal_Qty DECIMAL(18,3), IN Sal_TotAmt DECIMAL(18,2),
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
    DECLARE vRno INT;
    DECLARE vState VARCHAR(1);
    DECLARE vItem INT;
    DECLARE rest TEXT DEFAULT IFNULL(Customer, '');
    DECLARE entry TEXT;
    DECLARE EXIT HANDLER FOR SQLEXCEPTION BEGIN ROLLBACK; RESIGNAL; END;
    SELECT m.Sal_ID INTO vSalID FROM SalesQuoteMaster m WHERE m.Sal_BillNo = TRIM(Sal_BillNo) AND m.COID = vCOID AND m.Sal_Status = 'A';
    IF vSalID IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'The Quotation is not found.';
    END IF;
    IF LOCATE(':]', rest) = 0 THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'No items on the Bill Please Check it.';
    END IF;
    START TRANSACTION;
    SELECT IFNULL(MAX(i.Rno), 0) INTO vRno FROM SalesQuoteItems i WHERE i.Sal_ID = vSalID;
    WHILE LOCATE(':]', rest) > 0 DO
        SET entry = SUBSTRING(rest, 1, LOCATE(':]', rest) - 1);
        SET rest = SUBSTRING(rest, LOCATE(':]', rest) + 2);
        SET vState = Pos_Field(entry, 12);
        SET vItem = CAST(Pos_Field(entry, 13) AS SIGNED);
        IF vState = 'N' OR vItem = 0 THEN
            SET vRno = vRno + 1;
            CALL Quote_AddLine(vSalID, entry, Pos_Rest(entry, 13), vRno, NULL);
        ELSEIF EXISTS (SELECT 1 FROM SalesQuoteItems i WHERE i.Salit_ID = vItem AND i.Sal_ID = vSalID) THEN
            IF vState = 'D' THEN
                DELETE FROM SalesQuoteItems WHERE Salit_ID = vItem;
            ELSE
                SET @vQuoteRno = (SELECT i.Rno FROM SalesQuoteItems i WHERE i.Salit_ID = vItem);
                DELETE FROM SalesQuoteItems WHERE Salit_ID = vItem;
                CALL Quote_AddLine(vSalID, entry, Pos_Rest(entry, 13), @vQuoteRno, vItem);
            END IF;
        END IF;
    END WHILE;
    SET rest = IFNULL(FreeList, '');
    WHILE LOCATE(':]', rest) > 0 DO
        SET entry = SUBSTRING_INDEX(rest, ':]', 1);
        SET rest = SUBSTRING(rest, LOCATE(':]', rest) + 2);
        DELETE FROM SalesQuoteFree WHERE SF_ID = CAST(Pos_Field(entry, 6) AS SIGNED) AND Sal_ID = vSalID;
        IF Pos_Field(entry, 5) <> 'D' THEN
            INSERT INTO SalesQuoteFree (Sal_ID, GetM_TRID, FLIS, Qty, M_TRID)
            VALUES (vSalID, CAST(Pos_Field(entry, 1) AS SIGNED), CAST(Pos_Field(entry, 3) AS SIGNED), Pos_Dec(Pos_Field(entry, 4)),
                CAST(Pos_Field(entry, 2) AS SIGNED));
        END IF;
    END WHILE;
    UPDATE SalesQuoteMaster m SET m.Sa_NoItem = IFNULL(Sa_NoItem, 0), m.Sal_Qty = IFNULL(Sal_Qty, 0), m.Sal_TotAmt = IFNULL(Sal_TotAmt, 0),
        m.Sal_DisPer = IFNULL(Sal_DisPer, 0), m.Sal_DisAmt = IFNULL(Sal_DisAmt, 0), m.Sal_NetAmt = IFNULL(Sal_NetAmt, 0),
        m.GrossAmt = IFNULL(GrossAmt, 0), m.ItemDiscountamt = IFNULL(ItemDiscountamt, 0), m.ItemDiscountPer = IFNULL(ItemDiscountPer, 0),
        m.Taxamountinclu = IFNULL(Taxamountinclu, 0), m.Taxamountexclu = IFNULL(Taxamountexclu, 0),
        m.H_Code = IFNULL(NULLIF(TRIM(HEADCode), ''), 'CU000'), m.Sal_UserID = Sal_UserID, m.Sal_Type = IFNULL(NULLIF(Sal_Type, ''), 'SQ'),
        m.ReturnAmt = IFNULL(ReturnAmt, 0), m.ReturnBillNo = IFNULL(NULLIF(TRIM(ReturnBillNo), ''), m.ReturnBillNo),
        m.Paymodetxt = IFNULL(PaymodeString, ''), m.PaymodeAmounts = IFNULL(Paymodetxt, ''), m.BankID = BankID,
        m.Sal_GivenAmt = IFNULL(Sal_GivenAmt, 0), m.Sal_BalanceAmt = IFNULL(Sal_BalanceAmt, 0), m.HomeDelivery = IFNULL(HomeDelivery, 0),
        m.SplitBillStatus = IFNULL(SplitBillStatus, 0), m.Actype = IFNULL(accountType, 1), m.Remarks = IFNULL(remarks, ''),
        m.Trno = IFNULL(setTrno, 0), m.Sal_ModifiedDate = NOW()
    WHERE m.Sal_ID = vSalID;
    COMMIT;
    CALL Quote_PrintSet(vSalID);
END //

-- 002 SalesOrder.BillSelectorload and Sale's "Sales Order" item: an open quotation. T0 the
-- quotation, T1 its lines with the bill grid's columns (ID the line's ID), T2 its pay modes as
-- sent, T3 its free items (the free-item table's columns).
DROP PROCEDURE IF EXISTS Get_BillQuote //
CREATE PROCEDURE Get_BillQuote(IN Sal_ID INT)
BEGIN
    DECLARE vID INT DEFAULT Sal_ID;
    SELECT m.Sal_ID, m.Sal_BillNo, m.Sal_Date, m.Sa_NoItem, m.Sal_Qty, m.Sal_TotAmt, m.Sal_DisPer, m.Sal_DisAmt, m.Sal_NetAmt,
           m.GrossAmt, m.H_Code, m.Trno, m.Actype, m.Remarks, m.Sal_Type, m.Paymodetxt
    FROM SalesQuoteMaster m WHERE m.Sal_ID = vID AND m.Sal_Status = 'A';
    SELECT i.M_TRID, i.MaterialName, IFNULL(v.ShortName, i.MaterialName) AS ShortName, IFNULL(v.MBarcode, '') AS Barcode,
           IFNULL(v.BatchCode, '') AS Batch, i.STaxID, i.STaxAmt,
           IF(i.Quantity = 0, 0, ROUND(i.TotalDisValue / i.Quantity, 2)) AS SaleDiscountamt, i.DiscPer, i.SalesRate,
           i.Quantity, i.TotalSales, i.MRP, i.SalesManID, IF(IFNULL(v.UnitName, 'Number') = 'Number', 'NO', v.UnitName) AS Unit,
           i.Sal_Status, i.Rate, IFNULL(st.S_Quantity, 0) AS S_Quantity, IFNULL(v.FixedPrice, i.Rate) AS FixedPrice, i.TaxType,
           IFNULL(v.DisType, 'S') AS DisType, i.TotalDisValue, i.TotalTaxValue, i.Rno AS SNo, 1 AS `Order`, i.Salit_ID,
           i.Salit_ID AS ID, 0 AS `Delete`, i.CostPrice, i.Rno, '' AS M_GrpCode
    FROM SalesQuoteItems i
    JOIN SalesQuoteMaster m ON m.Sal_ID = i.Sal_ID
    LEFT JOIN V_Material v ON v.M_TRID = i.M_TRID
    LEFT JOIN M_Stock st ON st.M_TRID = i.M_TRID AND st.LID = m.Sal_LID
    WHERE i.Sal_ID = vID AND m.Sal_Status = 'A' ORDER BY i.Rno;
    SELECT m.Sal_ID, m.PaymodeAmounts, m.Paymodetxt FROM SalesQuoteMaster m WHERE m.Sal_ID = vID AND m.Sal_Status = 'A';
    SELECT f.GetM_TRID, f.FLIS, f.Qty, f.M_TRID, f.SF_ID FROM SalesQuoteFree f WHERE f.Sal_ID = vID ORDER BY f.SF_ID;
END //

-- 002 Sale.NewBillclear: mode 'U' releases the quotation SalesOrderNo once the bill it was taken
-- into is done; a released quotation is no longer listed or opened.
DROP PROCEDURE IF EXISTS sp_Update_BillQuote //
CREATE PROCEDURE sp_Update_BillQuote(IN mode VARCHAR(5), IN SalesOrderNo VARCHAR(50))
BEGIN
    IF mode = 'U' THEN
        UPDATE SalesQuoteMaster m SET m.Sal_Status = 'C', m.Sal_ModifiedDate = NOW()
        WHERE m.Sal_BillNo = TRIM(SalesOrderNo) AND m.Sal_Status = 'A';
    END IF;
END //

-- 002 frmSelectbill ("SQ"): the open quotations of the days frmdate to todate at the location
-- (exeStatus 0, the POS: only this counter's, Sal_Sys), one row per quotation with its Sal_ID.
DROP PROCEDURE IF EXISTS SalesQuoteMaster_rpt //
CREATE PROCEDURE SalesQuoteMaster_rpt(IN frmdate DATETIME, IN todate DATETIME, IN COID INT, IN LID INT, IN exeStatus INT, IN Sal_Sys VARCHAR(100))
BEGIN
    SELECT m.Sal_ID, m.Sal_BillNo, m.Sa_NoItem, m.Sal_Qty, m.Sal_TotAmt, m.Sal_DisPer, m.Sal_DisAmt, m.Sal_NetAmt,
           IFNULL((SELECT h.HEAD_NAME FROM M_Header h WHERE h.HEAD_Code = m.H_Code LIMIT 1), 'Cash') AS HEAD_NAME, m.H_Code,
           m.Paymodetxt AS Type, m.Sal_UserID, m.Sal_LID, m.COID AS Sal_COID, m.Sal_Date, m.Sal_Type, m.Sal_SYS, m.Remarks
    FROM SalesQuoteMaster m
    WHERE m.Sal_Status = 'A' AND DATE(m.Sal_Date) BETWEEN DATE(IFNULL(frmdate, CURDATE())) AND DATE(IFNULL(todate, CURDATE()))
      AND (COID IS NULL OR m.COID = COID) AND (LID IS NULL OR m.Sal_LID = LID)
      AND (IFNULL(exeStatus, 0) = 1 OR m.Sal_SYS = Sal_Sys)
    ORDER BY m.Sal_ID;
END //

DELIMITER ;
