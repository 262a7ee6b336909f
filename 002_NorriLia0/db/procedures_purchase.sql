-- Procedures of the purchase and stock jobs: purchase entry (frmGRN2 and frmGRN3, with purchase
-- returns), the GRN list (frmSelectGRN, PurchaseMaster_rpt), stock transfer (frmStockTransfer) and
-- physical stock (frmPhysicalStock2). A purchase raises M_Stock at each line's location by the
-- paid and free quantity, a return lowers it; changing or deleting a purchase first takes back
-- what it moved. The screens send their lines as "field:field:...:]" text (@Customer).
SET sql_mode = '';
DELIMITER //

-- A number as the screens write it (Decimal.ToString; a comma as the decimal mark), or 0.
DROP FUNCTION IF EXISTS Purchase_Num //
CREATE FUNCTION Purchase_Num(txt VARCHAR(100)) RETURNS DECIMAL(18,4) DETERMINISTIC
BEGIN
    RETURN IFNULL(CAST(NULLIF(TRIM(REPLACE(txt, ',', '.')), '') AS DECIMAL(18,4)), 0);
END //

-- The n-th ":"-separated field of one line of the text.
DROP FUNCTION IF EXISTS Purchase_Part //
CREATE FUNCTION Purchase_Part(item TEXT, n INT) RETURNS VARCHAR(100) DETERMINISTIC
BEGIN
    RETURN TRIM(SUBSTRING_INDEX(SUBSTRING_INDEX(item, ':', n), ':', -1));
END //

-- Moves the stock of a purchase's lines: pSign 1 applies them, -1 takes them back. A purchase
-- adds |Quantity| + FreeQty at the line's location, a return removes it.
DROP PROCEDURE IF EXISTS Purchase_Stock //
CREATE PROCEDURE Purchase_Stock(IN pPM_ID INT, IN pSign INT)
BEGIN
    INSERT INTO M_Stock (M_TRID, LID, S_Quantity)
    SELECT e.M_TRID, e.LID, SUM(pSign * IF(p.PM_Type = 'R', -1, 1) * (ABS(e.Quantity) + e.FreeQty))
    FROM PurchaseEntry e JOIN PurchaseMaster p ON p.PM_ID = e.PM_ID
    WHERE e.PM_ID = pPM_ID
    GROUP BY e.M_TRID, e.LID
    ON DUPLICATE KEY UPDATE S_Quantity = M_Stock.S_Quantity + VALUES(S_Quantity);
END //

-- A purchase's pay modes ("PMO_ID:Amount:]") and other expenses ("Header:Amt:]").
DROP PROCEDURE IF EXISTS Purchase_Extras //
CREATE PROCEDURE Purchase_Extras(IN pPM_ID INT, IN pPaymode TEXT, IN pOther TEXT, IN pAccount VARCHAR(150))
BEGIN
    DECLARE rest TEXT DEFAULT IFNULL(pPaymode, '');
    DECLARE item TEXT;
    WHILE LOCATE(':]', rest) > 0 DO
        SET item = SUBSTRING_INDEX(rest, ':]', 1);
        SET rest = SUBSTRING(rest, CHAR_LENGTH(item) + 3);
        IF TRIM(item) <> '' THEN
            INSERT INTO PurchasePaymode (PM_ID, PMO_ID, Amount, AccountName)
            VALUES (pPM_ID, Purchase_Num(Purchase_Part(item, 1)), Purchase_Num(Purchase_Part(item, 2)), NULLIF(pAccount, ''));
        END IF;
    END WHILE;
    SET rest = IFNULL(pOther, '');
    WHILE LOCATE(':]', rest) > 0 DO
        SET item = SUBSTRING_INDEX(rest, ':]', 1);
        SET rest = SUBSTRING(rest, CHAR_LENGTH(item) + 3);
        IF TRIM(item) <> '' THEN
            INSERT INTO PurchaseOtherExp (PM_ID, Header, Amt)
            VALUES (pPM_ID, Purchase_Num(Purchase_Part(item, 1)), Purchase_Num(Purchase_Part(item, 2)));
        END IF;
    END WHILE;
END //

-- frmGRN3's lines: M_TRID:PRate:THID:PTaxpec:PDis:NetRate:0:LID:[PE_ID:]TaxType:FreeQty:SchDis:
-- TotalPurchase:Quantity:CostPrice:Dozamt:] (PE_ID only when pWithID is 1, an update keeps it).
DROP PROCEDURE IF EXISTS Purchase_Lines3 //
CREATE PROCEDURE Purchase_Lines3(IN pPM_ID INT, IN pText TEXT, IN pWithID INT, IN pLID INT)
BEGIN
    DECLARE rest TEXT DEFAULT IFNULL(pText, '');
    DECLARE item TEXT;
    DECLARE k INT DEFAULT IF(pWithID = 1, 1, 0);
    WHILE LOCATE(':]', rest) > 0 DO
        SET item = SUBSTRING_INDEX(rest, ':]', 1);
        SET rest = SUBSTRING(rest, CHAR_LENGTH(item) + 3);
        IF Purchase_Num(Purchase_Part(item, 1)) > 0 THEN
            INSERT INTO PurchaseEntry (PE_ID, PM_ID, M_TRID, PRate, THID, PTaxpec, PDis, NetRate, LID, TaxType, FreeQty, SchDis,
                                       TotalPurchase, Quantity, CostPrice, Dozamt, PurchaseAmt, GrossAmt)
            VALUES (IF(k = 1, NULLIF(Purchase_Num(Purchase_Part(item, 9)), 0), NULL), pPM_ID,
                    Purchase_Num(Purchase_Part(item, 1)), Purchase_Num(Purchase_Part(item, 2)),
                    NULLIF(Purchase_Num(Purchase_Part(item, 3)), 0), Purchase_Num(Purchase_Part(item, 4)),
                    Purchase_Num(Purchase_Part(item, 5)), Purchase_Num(Purchase_Part(item, 6)),
                    IFNULL(NULLIF(Purchase_Num(Purchase_Part(item, 8)), 0), pLID),
                    Purchase_Num(Purchase_Part(item, 9 + k)), Purchase_Num(Purchase_Part(item, 10 + k)),
                    Purchase_Num(Purchase_Part(item, 11 + k)), Purchase_Num(Purchase_Part(item, 12 + k)),
                    Purchase_Num(Purchase_Part(item, 13 + k)), Purchase_Num(Purchase_Part(item, 14 + k)),
                    IFNULL(NULLIF(Purchase_Part(item, 15 + k), ''), '0.00/0.00'),
                    ROUND(Purchase_Num(Purchase_Part(item, 2)) * ABS(Purchase_Num(Purchase_Part(item, 13 + k))), 2),
                    Purchase_Num(Purchase_Part(item, 12 + k)));
        END IF;
    END WHILE;
END //

-- frmGRN2's lines: M_TRID:Rate:Qty:PurchaseAmt:TaxID:Tax:TaxType:DiscP:DiscAmt:NetAmt:CostPrice:
-- SaleRate:Margin:Status:COID:LID:MachineID:TaxAmt:WholesaleRate:GrossAmt[:PDTL_TRID]:]
DROP PROCEDURE IF EXISTS Purchase_Lines2 //
CREATE PROCEDURE Purchase_Lines2(IN pPM_ID INT, IN pText TEXT, IN pWithID INT, IN pLID INT)
BEGIN
    DECLARE rest TEXT DEFAULT IFNULL(pText, '');
    DECLARE item TEXT;
    DECLARE qty DECIMAL(18,4);
    WHILE LOCATE(':]', rest) > 0 DO
        SET item = SUBSTRING_INDEX(rest, ':]', 1);
        SET rest = SUBSTRING(rest, CHAR_LENGTH(item) + 3);
        IF Purchase_Num(Purchase_Part(item, 1)) > 0 THEN
            SET qty = Purchase_Num(Purchase_Part(item, 3));
            INSERT INTO PurchaseEntry (PE_ID, PM_ID, M_TRID, PRate, Quantity, PurchaseAmt, THID, PTaxpec, TaxType, PDis, DiscAmt,
                                       TotalPurchase, CostPrice, SalesRate, Margin, Status, LID, MachineID, TaxAmt,
                                       WholesaleRate, GrossAmt, NetRate)
            VALUES (IF(pWithID = 1, NULLIF(Purchase_Num(Purchase_Part(item, 21)), 0), NULL), pPM_ID,
                    Purchase_Num(Purchase_Part(item, 1)), Purchase_Num(Purchase_Part(item, 2)), qty,
                    Purchase_Num(Purchase_Part(item, 4)), NULLIF(Purchase_Num(Purchase_Part(item, 5)), 0),
                    Purchase_Num(Purchase_Part(item, 6)), Purchase_Num(Purchase_Part(item, 7)),
                    Purchase_Num(Purchase_Part(item, 8)), Purchase_Num(Purchase_Part(item, 9)),
                    Purchase_Num(Purchase_Part(item, 10)), Purchase_Num(Purchase_Part(item, 11)),
                    Purchase_Num(Purchase_Part(item, 12)), Purchase_Num(Purchase_Part(item, 13)),
                    IFNULL(NULLIF(Purchase_Part(item, 14), ''), 'H'),
                    IFNULL(NULLIF(Purchase_Num(Purchase_Part(item, 16)), 0), pLID), Purchase_Num(Purchase_Part(item, 17)),
                    Purchase_Num(Purchase_Part(item, 18)), Purchase_Num(Purchase_Part(item, 19)),
                    Purchase_Num(Purchase_Part(item, 20)),
                    IF(qty = 0, 0, Purchase_Num(Purchase_Part(item, 10)) / ABS(qty)));
        END IF;
    END WHILE;
END //

-- A purchase's rates become its materials' rates (the latest purchase rate; frmGRN2's sale and
-- wholesale rates where it gave them). Returns leave the rates alone.
DROP PROCEDURE IF EXISTS Purchase_Rates //
CREATE PROCEDURE Purchase_Rates(IN pPM_ID INT)
BEGIN
    UPDATE M_MaterialTR t
    JOIN PurchaseEntry e ON e.M_TRID = t.M_TRID
    JOIN PurchaseMaster p ON p.PM_ID = e.PM_ID AND p.PM_Type = 'P'
    SET t.PurchaseRate = IF(e.PRate > 0, e.PRate, t.PurchaseRate),
        t.SalesRate = IF(e.SalesRate > 0, e.SalesRate, t.SalesRate),
        t.WholesaleRate = IF(e.WholesaleRate > 0, e.WholesaleRate, t.WholesaleRate)
    WHERE e.PM_ID = pPM_ID;
END //

-- Takes back what a purchase moved and removes its lines, pay modes and expenses (the master stays).
DROP PROCEDURE IF EXISTS Purchase_Clear //
CREATE PROCEDURE Purchase_Clear(IN pPM_ID INT)
BEGIN
    CALL Purchase_Stock(pPM_ID, -1);
    DELETE FROM PurchaseEntry WHERE PM_ID = pPM_ID;
    DELETE FROM PurchasePaymode WHERE PM_ID = pPM_ID;
    DELETE FROM PurchaseOtherExp WHERE PM_ID = pPM_ID;
END //

-- A new purchase master row (both screens); refuses a GRN number the company already has.
DROP PROCEDURE IF EXISTS Purchase_NewMaster //
CREATE PROCEDURE Purchase_NewMaster(IN pType VARCHAR(1), IN pGRNNo VARCHAR(50), IN pCOID INT, OUT pPM_ID INT)
BEGIN
    IF TRIM(IFNULL(pGRNNo, '')) = '' THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Please Enter the GRNNo';
    END IF;
    IF EXISTS (SELECT 1 FROM PurchaseMaster p WHERE p.COID = IFNULL(pCOID, 1) AND p.GRNNo = TRIM(pGRNNo)) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'This GRN No already Exists';
    END IF;
    INSERT INTO PurchaseMaster (PM_Type, GRNNo, COID, CreatedOn) VALUES (pType, TRIM(pGRNNo), IFNULL(pCOID, 1), NOW());
    SET pPM_ID = LAST_INSERT_ID();
END //

-- 002 frmGRN2, frmGRN3, frmGRNEntry: locations (T0), the company's active barcodes/batches with
-- their rates and stock (T1; RowID and ITEMC are the barcode the save checks lines against, DTID
-- the M_TRID the item details are found by), taxes (T2), active suppliers (T3) and the expense
-- heads a purchase's other expenses are booked to (T4).
DROP PROCEDURE IF EXISTS GRN_Load2 //
CREATE PROCEDURE GRN_Load2(IN COID INT)
BEGIN
    SELECT l.LID, l.LocationName FROM M_Location l WHERE COID IS NULL OR l.COID = COID ORDER BY l.LID;
    SELECT v.M_TRID, v.M_TRID AS DTID, v.MBarcode AS RowID, v.MBarcode AS ITEMC, v.MBarcode, v.BatchCode, v.MaterialName,
           v.MN_ID, v.MaterialCategory, v.BrandName, v.DesignName, v.C_Colorname, v.MSize, v.UnitName, v.MRPRate,
           v.FixedPrice, v.Discountno, v.Tax_ID, v.Tax, v.TaxType, v.SalesRate, v.WholesaleRate, v.PurchaseRate, v.Margin,
           IFNULL((SELECT SUM(s.S_Quantity) FROM M_Stock s WHERE s.M_TRID = v.M_TRID), 0) AS S_Quantity
    FROM V_Material v WHERE v.Status = 'A' AND (COID IS NULL OR v.COID = COID) ORDER BY v.MaterialName, v.M_TRID;
    SELECT t.THID, t.THCode, t.Taxheader, t.Taxpec FROM M_TaxHeader t ORDER BY t.THID;
    SELECT s.S_ID, s.S_Code, IFNULL(NULLIF(TRIM(s.S_SupplierName), ''), s.C_CompanyName) AS S_SupplierName, s.C_CompanyName
    FROM M_Supplier s WHERE s.S_Status = 'A' AND (COID IS NULL OR s.COID = COID) ORDER BY S_SupplierName;
    SELECT h.HEAD_ID AS O_ID, h.HEAD_NAME AS O_HeaderName FROM M_Header h
    WHERE h.HEAD_TYPE = 'EX' AND h.HEAD_Status = 'A' AND (COID IS NULL OR h.COID = COID) ORDER BY h.HEAD_NAME;
END //

-- ---------------------------------------------------------------------------------------------
-- frmGRN2. Its header names are its own: @PHDR_GIVENAMT carries the screen's "Total Amount"
-- (basic amount) and @PHDR_BASICAMT its "Net Amount" (the supplier's bill amount), and
-- sp_Purchase_Select hands them back under the names the screen reads them by.
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Purchase_Save2 //
CREATE PROCEDURE Purchase_Save2(IN pType VARCHAR(1), IN pPM_ID INT,
    IN PHDR_GRNNo VARCHAR(50), IN PHDR_BillNo VARCHAR(50), IN PHDR_PurchaseDate DATETIME, IN PHDR_SupplierID INT,
    IN Customer TEXT, IN Paymodetxt TEXT, IN OtherExptxt TEXT, IN accountname VARCHAR(150),
    IN PHDR_NETAMT DECIMAL(18,2), IN PHDR_GRNDATE DATETIME, IN PHDR_GIVENAMT DECIMAL(18,2),
    IN PHDR_BILLDISCPER DECIMAL(18,4), IN PHDR_BILLDISCAMT DECIMAL(18,2), IN PHDR_BASICAMT DECIMAL(18,2),
    IN PHDR_ACTYPE INT, IN PHDR_SHIFTNO INT, IN PHDR_DAYNO INT, IN PHDR_USERID INT, IN PHDR_COMID INT,
    IN PHDR_LOCID INT, IN PHDR_MACHINEID INT)
BEGIN
    DECLARE vID INT DEFAULT pPM_ID;
    DECLARE EXIT HANDLER FOR SQLEXCEPTION BEGIN ROLLBACK; RESIGNAL; END;
    START TRANSACTION;
    IF vID IS NULL THEN
        CALL Purchase_NewMaster(pType, PHDR_GRNNo, PHDR_COMID, vID);
    ELSE
        IF NOT EXISTS (SELECT 1 FROM PurchaseMaster p WHERE p.PM_ID = vID) THEN
            SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Please Select the GRN';
        END IF;
        CALL Purchase_Clear(vID);
    END IF;
    UPDATE PurchaseMaster p SET p.GRNDate = DATE(IFNULL(PHDR_GRNDATE, PHDR_PurchaseDate)), p.BillNo = PHDR_BillNo,
        p.PurchaseDate = DATE(PHDR_PurchaseDate), p.S_ID = PHDR_SupplierID, p.LID = IFNULL(PHDR_LOCID, p.LID),
        p.TotAmount = IFNULL(PHDR_NETAMT, 0), p.GivenTotal = IFNULL(PHDR_BASICAMT, 0), p.Basicamt = IFNULL(PHDR_GIVENAMT, 0),
        p.Disper = IFNULL(PHDR_BILLDISCPER, 0), p.Disamt = IFNULL(PHDR_BILLDISCAMT, 0), p.ACType = IFNULL(PHDR_ACTYPE, 0),
        p.AccountName = NULLIF(accountname, ''), p.ShiftNo = IFNULL(PHDR_SHIFTNO, 0), p.DayNo = IFNULL(PHDR_DAYNO, 0),
        p.MachineID = IFNULL(PHDR_MACHINEID, 0), p.USID = PHDR_USERID,
        p.ModifiedOn = IF(pPM_ID IS NULL, NULL, NOW())
    WHERE p.PM_ID = vID;
    CALL Purchase_Lines2(vID, Customer, IF(pPM_ID IS NULL, 0, 1), IFNULL(PHDR_LOCID, 1));
    CALL Purchase_Extras(vID, Paymodetxt, OtherExptxt, accountname);
    CALL Purchase_Stock(vID, 1);
    CALL Purchase_Rates(vID);
    IF pPM_ID IS NULL THEN CALL BillNo_Advance('GRN', 0, 0); END IF;
    COMMIT;
END //

-- 002 frmGRN2 Save: a purchase (positive rates).
DROP PROCEDURE IF EXISTS sp_purchasehdr_insert //
CREATE PROCEDURE sp_purchasehdr_insert(IN PHDR_GRNNo VARCHAR(50), IN PHDR_BillNo VARCHAR(50), IN PHDR_PurchaseDate DATETIME,
    IN PHDR_SupplierID INT, IN Customer TEXT, IN Paymodetxt TEXT, IN OtherExptxt TEXT, IN accountname VARCHAR(150),
    IN PHDR_NETAMT DECIMAL(18,2), IN PHDR_GRNDATE DATETIME, IN PHDR_GIVENAMT DECIMAL(18,2), IN PHDR_BILLDISCPER DECIMAL(18,4),
    IN PHDR_BILLDISCAMT DECIMAL(18,2), IN PHDR_BASICAMT DECIMAL(18,2), IN PHDR_ACTYPE INT, IN PHDR_SHIFTNO INT, IN PHDR_DAYNO INT,
    IN PHDR_USERID INT, IN PHDR_COMID INT, IN PHDR_LOCID INT, IN PHDR_MACHINEID INT)
BEGIN
    CALL Purchase_Save2('P', NULL, PHDR_GRNNo, PHDR_BillNo, PHDR_PurchaseDate, PHDR_SupplierID, Customer, Paymodetxt, OtherExptxt,
        accountname, PHDR_NETAMT, PHDR_GRNDATE, PHDR_GIVENAMT, PHDR_BILLDISCPER, PHDR_BILLDISCAMT, PHDR_BASICAMT, PHDR_ACTYPE,
        PHDR_SHIFTNO, PHDR_DAYNO, PHDR_USERID, PHDR_COMID, PHDR_LOCID, PHDR_MACHINEID);
END //

-- 002 frmGRN2 Save: a purchase return (negative rates); it lowers the stock.
DROP PROCEDURE IF EXISTS sp_purchasereturn_insert //
CREATE PROCEDURE sp_purchasereturn_insert(IN PHDR_GRNNo VARCHAR(50), IN PHDR_BillNo VARCHAR(50), IN PHDR_PurchaseDate DATETIME,
    IN PHDR_SupplierID INT, IN Customer TEXT, IN Paymodetxt TEXT, IN OtherExptxt TEXT, IN accountname VARCHAR(150),
    IN PHDR_NETAMT DECIMAL(18,2), IN PHDR_GRNDATE DATETIME, IN PHDR_GIVENAMT DECIMAL(18,2), IN PHDR_BILLDISCPER DECIMAL(18,4),
    IN PHDR_BILLDISCAMT DECIMAL(18,2), IN PHDR_BASICAMT DECIMAL(18,2), IN PHDR_ACTYPE INT, IN PHDR_SHIFTNO INT, IN PHDR_DAYNO INT,
    IN PHDR_USERID INT, IN PHDR_COMID INT, IN PHDR_LOCID INT, IN PHDR_MACHINEID INT)
BEGIN
    CALL Purchase_Save2('R', NULL, PHDR_GRNNo, PHDR_BillNo, PHDR_PurchaseDate, PHDR_SupplierID, Customer, Paymodetxt, OtherExptxt,
        accountname, PHDR_NETAMT, PHDR_GRNDATE, PHDR_GIVENAMT, PHDR_BILLDISCPER, PHDR_BILLDISCAMT, PHDR_BASICAMT, PHDR_ACTYPE,
        PHDR_SHIFTNO, PHDR_DAYNO, PHDR_USERID, PHDR_COMID, PHDR_LOCID, PHDR_MACHINEID);
END //

-- 002 frmGRN2 Update: the purchase PM_ID (as sp_Purchase_Select gave it) rewritten; lines keep
-- their PDTL_TRID, lines no longer sent are gone, and the stock follows.
DROP PROCEDURE IF EXISTS sp_purchasehdr_update //
CREATE PROCEDURE sp_purchasehdr_update(IN PHDR_GRNNo VARCHAR(50), IN PHDR_BillNo VARCHAR(50), IN PHDR_PurchaseDate DATETIME,
    IN PHDR_SupplierID INT, IN Customer TEXT, IN Paymodetxt TEXT, IN OtherExptxt TEXT, IN accountname VARCHAR(150),
    IN PHDR_NETAMT DECIMAL(18,2), IN PHDR_GRNDATE DATETIME, IN PHDR_GIVENAMT DECIMAL(18,2), IN PHDR_BILLDISCPER DECIMAL(18,4),
    IN PHDR_BILLDISCAMT DECIMAL(18,2), IN PHDR_BASICAMT DECIMAL(18,2), IN PHDR_ACTYPE INT, IN PHDR_SHIFTNO INT, IN PHDR_DAYNO INT,
    IN PHDR_USERID INT, IN PHDR_COMID INT, IN PHDR_LOCID INT, IN PHDR_MACHINEID INT, IN PM_ID INT)
BEGIN
    CALL Purchase_Save2('P', IFNULL(PM_ID, 0), PHDR_GRNNo, PHDR_BillNo, PHDR_PurchaseDate, PHDR_SupplierID, Customer, Paymodetxt,
        OtherExptxt, accountname, PHDR_NETAMT, PHDR_GRNDATE, PHDR_GIVENAMT, PHDR_BILLDISCPER, PHDR_BILLDISCAMT, PHDR_BASICAMT,
        PHDR_ACTYPE, PHDR_SHIFTNO, PHDR_DAYNO, PHDR_USERID, PHDR_COMID, PHDR_LOCID, PHDR_MACHINEID);
END //

DROP PROCEDURE IF EXISTS sp_purchasereturn_update //
CREATE PROCEDURE sp_purchasereturn_update(IN PHDR_GRNNo VARCHAR(50), IN PHDR_BillNo VARCHAR(50), IN PHDR_PurchaseDate DATETIME,
    IN PHDR_SupplierID INT, IN Customer TEXT, IN Paymodetxt TEXT, IN OtherExptxt TEXT, IN accountname VARCHAR(150),
    IN PHDR_NETAMT DECIMAL(18,2), IN PHDR_GRNDATE DATETIME, IN PHDR_GIVENAMT DECIMAL(18,2), IN PHDR_BILLDISCPER DECIMAL(18,4),
    IN PHDR_BILLDISCAMT DECIMAL(18,2), IN PHDR_BASICAMT DECIMAL(18,2), IN PHDR_ACTYPE INT, IN PHDR_SHIFTNO INT, IN PHDR_DAYNO INT,
    IN PHDR_USERID INT, IN PHDR_COMID INT, IN PHDR_LOCID INT, IN PHDR_MACHINEID INT, IN PM_ID INT)
BEGIN
    CALL Purchase_Save2('R', IFNULL(PM_ID, 0), PHDR_GRNNo, PHDR_BillNo, PHDR_PurchaseDate, PHDR_SupplierID, Customer, Paymodetxt,
        OtherExptxt, accountname, PHDR_NETAMT, PHDR_GRNDATE, PHDR_GIVENAMT, PHDR_BILLDISCPER, PHDR_BILLDISCAMT, PHDR_BASICAMT,
        PHDR_ACTYPE, PHDR_SHIFTNO, PHDR_DAYNO, PHDR_USERID, PHDR_COMID, PHDR_LOCID, PHDR_MACHINEID);
END //

-- 002 frmGRN2 Find/Open: the GRN's lines (T0, the screen's line columns), its header (T1) and its
-- other expenses (T2).
DROP PROCEDURE IF EXISTS sp_Purchase_Select //
CREATE PROCEDURE sp_Purchase_Select(IN GRNNo VARCHAR(50))
BEGIN
    DECLARE vID INT DEFAULT (SELECT MAX(p.PM_ID) FROM PurchaseMaster p WHERE p.GRNNo = TRIM(GRNNo));
    SELECT e.M_TRID, v.MaterialName, v.MBarcode, e.PRate AS PDTL_PURCHASERATE, e.Quantity AS PDTL_PURCHASEQTY,
           e.PurchaseAmt AS PDTL_PURCHASEAMT, e.PDis AS PDTL_DISCP, e.DiscAmt AS PDTL_DISCAMT, e.GrossAmt AS PDTL_GROSSAMT,
           e.THID AS PDTL_TAXID, e.PTaxpec AS PDTL_TAX, e.TaxType AS PDTL_TAXTYPE, e.TaxAmt AS PDTL_TAXAMT,
           e.TotalPurchase AS PDTL_NETAMT, e.CostPrice AS PDTL_COSTPRICE, e.SalesRate AS PDTL_SALERATE,
           e.WholesaleRate AS PDTL_WHOLESALERATE, e.Margin AS PDTL_MARGIN, p.COID AS PDTL_COMID, e.LID AS PDTL_LOCID,
           e.MachineID AS PDTL_MACHINEID, e.Status AS PDTL_STAUTS, e.PE_ID AS PDTL_TRID
    FROM PurchaseEntry e JOIN PurchaseMaster p ON p.PM_ID = e.PM_ID LEFT JOIN V_Material v ON v.M_TRID = e.M_TRID
    WHERE e.PM_ID = vID ORDER BY e.PE_ID;
    SELECT p.PM_ID AS PHDR_ID, p.GRNNo AS PHDR_GRNNo, p.GRNDate AS PHDR_GRNDATE, p.BillNo AS PHDR_BillNo,
           p.PurchaseDate AS PHDR_PurchaseDate, p.S_ID AS PHDR_SupplierID, p.GivenTotal AS PHDR_GIVENAMT,
           p.Basicamt AS PHDR_BASICAMT, p.Disper AS PHDR_BILLDISCPER, p.Disamt AS PHDR_BILLDISCAMT,
           p.TotAmount AS PHDR_NETAMT, p.PM_Type
    FROM PurchaseMaster p WHERE p.PM_ID = vID;
    SELECT o.Header, o.Amt FROM PurchaseOtherExp o WHERE o.PM_ID = vID ORDER BY o.PO_ExpID;
END //

-- ---------------------------------------------------------------------------------------------
-- frmGRN3
-- ---------------------------------------------------------------------------------------------
DROP PROCEDURE IF EXISTS Purchase_Save3 //
CREATE PROCEDURE Purchase_Save3(IN pType VARCHAR(1), IN pPM_ID INT,
    IN GRNNo VARCHAR(50), IN BillNo VARCHAR(50), IN PurchaseDate DATETIME, IN SID INT, IN Customer TEXT, IN Paymodetxt TEXT,
    IN OtherExptxt TEXT, IN accountname VARCHAR(150), IN totAmount DECIMAL(18,2), IN COID INT, IN BillAmount DECIMAL(18,2),
    IN CForm INT, IN SchDist INT, IN SchUnity INT, IN Dis INT, IN DisUnity INT, IN GivenTotal DECIMAL(18,2), IN GRNDate DATETIME,
    IN PO_ID INT, IN USID INT, IN AfterTaxDisc INT, IN AfterTaxSch INT, IN Basicamt DECIMAL(18,2), IN Disper DECIMAL(18,4),
    IN Disamt DECIMAL(18,2), IN ACType INT, IN pLID INT)
BEGIN
    DECLARE vID INT DEFAULT pPM_ID;
    DECLARE EXIT HANDLER FOR SQLEXCEPTION BEGIN ROLLBACK; RESIGNAL; END;
    START TRANSACTION;
    IF vID IS NULL THEN
        CALL Purchase_NewMaster(pType, GRNNo, COID, vID);
    ELSE
        IF NOT EXISTS (SELECT 1 FROM PurchaseMaster p WHERE p.PM_ID = vID) THEN
            SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Please Select the GRN';
        END IF;
        CALL Purchase_Clear(vID);
    END IF;
    UPDATE PurchaseMaster p SET p.GRNDate = DATE(IFNULL(GRNDate, PurchaseDate)), p.BillNo = BillNo,
        p.PurchaseDate = DATE(PurchaseDate), p.S_ID = SID, p.LID = IFNULL(pLID, p.LID),
        p.TotAmount = IFNULL(totAmount, 0), p.GivenTotal = IFNULL(GivenTotal, 0), p.Basicamt = IFNULL(Basicamt, 0),
        p.Disper = IFNULL(Disper, 0), p.Disamt = IFNULL(Disamt, 0), p.CForm = IFNULL(CForm, 0),
        p.SchDis = IFNULL(SchDist, 0), p.SchUnity = IFNULL(SchUnity, 0), p.Dis = IFNULL(Dis, 0), p.DisUnity = IFNULL(DisUnity, 0),
        p.AfterTaxDis = IFNULL(AfterTaxDisc, 0), p.AfterTaxSch = IFNULL(AfterTaxSch, 0), p.ACType = IFNULL(ACType, 0),
        p.PO_ID = IF(pPM_ID IS NULL, GREATEST(IFNULL(PO_ID, 0), 0), p.PO_ID), p.AccountName = NULLIF(accountname, ''),
        p.USID = USID, p.ModifiedOn = IF(pPM_ID IS NULL, NULL, NOW())
    WHERE p.PM_ID = vID;
    CALL Purchase_Lines3(vID, Customer, IF(pPM_ID IS NULL, 0, 1), IFNULL(pLID, 1));
    CALL Purchase_Extras(vID, Paymodetxt, OtherExptxt, accountname);
    CALL Purchase_Stock(vID, 1);
    CALL Purchase_Rates(vID);
    IF pLID IS NULL THEN
        UPDATE PurchaseMaster p SET p.LID = IFNULL((SELECT MIN(e.LID) FROM PurchaseEntry e WHERE e.PM_ID = vID), p.LID) WHERE p.PM_ID = vID;
    END IF;
    IF pPM_ID IS NULL THEN CALL BillNo_Advance('GRN', 0, 0); END IF;
    COMMIT;
END //

-- 002 frmGRN3 Save: a purchase (positive quantities).
DROP PROCEDURE IF EXISTS Purchase_Insert //
CREATE PROCEDURE Purchase_Insert(IN GRNNo VARCHAR(50), IN BillNo VARCHAR(50), IN PurchaseDate DATETIME, IN SID INT,
    IN Customer TEXT, IN Paymodetxt TEXT, IN OtherExptxt TEXT, IN accountname VARCHAR(150), IN totAmount DECIMAL(18,2),
    IN COID INT, IN BillAmount DECIMAL(18,2), IN CForm INT, IN SchDist INT, IN SchUnity INT, IN Dis INT, IN DisUnity INT,
    IN GivenTotal DECIMAL(18,2), IN GRNDate DATETIME, IN PO_ID INT, IN USID INT, IN AfterTaxDisc INT, IN AfterTaxSch INT,
    IN Basicamt DECIMAL(18,2), IN Disper DECIMAL(18,4), IN Disamt DECIMAL(18,2), IN ACType INT)
BEGIN
    CALL Purchase_Save3('P', NULL, GRNNo, BillNo, PurchaseDate, SID, Customer, Paymodetxt, OtherExptxt, accountname, totAmount,
        COID, BillAmount, CForm, SchDist, SchUnity, Dis, DisUnity, GivenTotal, GRNDate, PO_ID, USID, AfterTaxDisc, AfterTaxSch,
        Basicamt, Disper, Disamt, ACType, NULL);
END //

-- 002 frmGRN3 Save: a purchase return (negative quantities); it lowers the stock.
DROP PROCEDURE IF EXISTS PurchaseReturn_Insert2 //
CREATE PROCEDURE PurchaseReturn_Insert2(IN GRNNo VARCHAR(50), IN BillNo VARCHAR(50), IN PurchaseDate DATETIME, IN SID INT,
    IN Customer TEXT, IN Paymodetxt TEXT, IN OtherExptxt TEXT, IN accountname VARCHAR(150), IN totAmount DECIMAL(18,2),
    IN COID INT, IN BillAmount DECIMAL(18,2), IN CForm INT, IN SchDist INT, IN SchUnity INT, IN Dis INT, IN DisUnity INT,
    IN GivenTotal DECIMAL(18,2), IN GRNDate DATETIME, IN PO_ID INT, IN USID INT, IN AfterTaxDisc INT, IN AfterTaxSch INT,
    IN Basicamt DECIMAL(18,2), IN Disper DECIMAL(18,4), IN Disamt DECIMAL(18,2), IN ACType INT)
BEGIN
    CALL Purchase_Save3('R', NULL, GRNNo, BillNo, PurchaseDate, SID, Customer, Paymodetxt, OtherExptxt, accountname, totAmount,
        COID, BillAmount, CForm, SchDist, SchUnity, Dis, DisUnity, GivenTotal, GRNDate, PO_ID, USID, AfterTaxDisc, AfterTaxSch,
        Basicamt, Disper, Disamt, ACType, NULL);
END //

-- 002 frmGRN3 Update: the purchase PM_ID (as Purchase_Select2 gave it) rewritten; lines keep their
-- PE_ID, lines no longer sent are gone, and the stock follows.
DROP PROCEDURE IF EXISTS Purchase_Update2 //
CREATE PROCEDURE Purchase_Update2(IN GRNNo VARCHAR(50), IN BillNo VARCHAR(50), IN PurchaseDate DATETIME, IN SID INT,
    IN Customer TEXT, IN Paymodetxt TEXT, IN OtherExptxt TEXT, IN accountname VARCHAR(150), IN totAmount DECIMAL(18,2),
    IN COID INT, IN BillAmount DECIMAL(18,2), IN CForm INT, IN SchDist INT, IN SchUnity INT, IN Dis INT, IN DisUnity INT,
    IN GivenTotal DECIMAL(18,2), IN PM_ID INT, IN GRNDate DATETIME, IN USID INT, IN AfterTaxDisc INT, IN AfterTaxSch INT,
    IN Basicamt DECIMAL(18,2), IN Disper DECIMAL(18,4), IN Disamt DECIMAL(18,2), IN ACType INT)
BEGIN
    CALL Purchase_Save3('P', IFNULL(PM_ID, 0), GRNNo, BillNo, PurchaseDate, SID, Customer, Paymodetxt, OtherExptxt, accountname,
        totAmount, COID, BillAmount, CForm, SchDist, SchUnity, Dis, DisUnity, GivenTotal, GRNDate, NULL, USID, AfterTaxDisc,
        AfterTaxSch, Basicamt, Disper, Disamt, ACType, NULL);
END //

DROP PROCEDURE IF EXISTS PurchaseReturn_Update2 //
CREATE PROCEDURE PurchaseReturn_Update2(IN GRNNo VARCHAR(50), IN BillNo VARCHAR(50), IN PurchaseDate DATETIME, IN SID INT,
    IN Customer TEXT, IN Paymodetxt TEXT, IN OtherExptxt TEXT, IN accountname VARCHAR(150), IN totAmount DECIMAL(18,2),
    IN COID INT, IN BillAmount DECIMAL(18,2), IN CForm INT, IN SchDist INT, IN SchUnity INT, IN Dis INT, IN DisUnity INT,
    IN GivenTotal DECIMAL(18,2), IN PM_ID INT, IN GRNDate DATETIME, IN USID INT, IN AfterTaxDisc INT, IN AfterTaxSch INT,
    IN Basicamt DECIMAL(18,2), IN Disper DECIMAL(18,4), IN Disamt DECIMAL(18,2), IN ACType INT)
BEGIN
    CALL Purchase_Save3('R', IFNULL(PM_ID, 0), GRNNo, BillNo, PurchaseDate, SID, Customer, Paymodetxt, OtherExptxt, accountname,
        totAmount, COID, BillAmount, CForm, SchDist, SchUnity, Dis, DisUnity, GivenTotal, GRNDate, NULL, USID, AfterTaxDisc,
        AfterTaxSch, Basicamt, Disper, Disamt, ACType, NULL);
END //

-- 002 frmGRN3 Find: the GRN's lines (T0, the grid's columns; Batch, MRP and the last margin from
-- the material), its header with the discount layout it was saved with (T1) and its other
-- expenses (T2).
DROP PROCEDURE IF EXISTS Purchase_Select2 //
CREATE PROCEDURE Purchase_Select2(IN GRNNo VARCHAR(50))
BEGIN
    DECLARE vID INT DEFAULT (SELECT MAX(p.PM_ID) FROM PurchaseMaster p WHERE p.GRNNo = TRIM(GRNNo));
    SELECT e.M_TRID, v.MaterialName, v.MBarcode AS Barcode, v.BatchCode AS Batch, v.MRPRate, e.PRate, e.PDis, e.SchDis,
           IFNULL(e.THID, 0) AS THID, e.PTaxpec, e.TaxType, e.CostPrice, e.TotalPurchase, e.NetRate,
           IF(e.SalesRate > 0, e.SalesRate, v.SalesRate) AS SalesRate, e.Quantity, e.FreeQty, e.TaxAmt AS Vatamt, e.Dozamt,
           e.LID, e.PE_ID, 1 AS Checkitem, p.PO_ID AS OrderID, e.Margin, v.Margin AS LastMargin
    FROM PurchaseEntry e JOIN PurchaseMaster p ON p.PM_ID = e.PM_ID LEFT JOIN V_Material v ON v.M_TRID = e.M_TRID
    WHERE e.PM_ID = vID ORDER BY e.PE_ID;
    SELECT p.PM_ID, p.GRNNo, p.GRNDate, p.BillNo, p.PurchaseDate, p.S_ID AS SID, p.GivenTotal, p.CForm, p.Basicamt, p.Disper,
           p.Disamt, p.SchDis, p.SchUnity, p.Dis, p.DisUnity, p.AfterTaxDis, p.AfterTaxSch, p.TotAmount, p.PM_Type
    FROM PurchaseMaster p WHERE p.PM_ID = vID;
    SELECT o.Header, o.Amt FROM PurchaseOtherExp o WHERE o.PM_ID = vID ORDER BY o.PO_ExpID;
END //

-- 002 frmGRN3 New GRN: the discount layout of the supplier's purchase with this bill number, else
-- of its latest purchase (no row: the screen keeps its own).
DROP PROCEDURE IF EXISTS GetPurchaseLayout //
CREATE PROCEDURE GetPurchaseLayout(IN S_ID INT, IN BillNo VARCHAR(50))
BEGIN
    SELECT p.Dis AS Disamt, p.DisUnity, p.SchDis AS SchDisamt, p.SchUnity AS SchDisUnity, p.AfterTaxSch, p.AfterTaxDis
    FROM PurchaseMaster p WHERE p.S_ID = S_ID
    ORDER BY (p.BillNo = BillNo) DESC, p.PM_ID DESC LIMIT 1;
END //

-- 002 frmGRN3 "Get Material Schema": the trade and scheme discount a material was last bought at,
-- from this supplier when it has bought it from him.
DROP PROCEDURE IF EXISTS GetMaterialSchema //
CREATE PROCEDURE GetMaterialSchema(IN M_TRID INT, IN S_ID INT)
BEGIN
    SELECT e.PDis, e.SchDis, e.PRate, p.S_ID
    FROM PurchaseEntry e JOIN PurchaseMaster p ON p.PM_ID = e.PM_ID AND p.PM_Type = 'P'
    WHERE e.M_TRID = M_TRID
    ORDER BY (p.S_ID = S_ID) DESC, p.PM_ID DESC LIMIT 1;
END //

-- 002 frmGRN3 Delete row: one line of a saved GRN removed; its stock (at LID) is taken back and
-- the GRN's total follows.
DROP PROCEDURE IF EXISTS PP_Delete //
CREATE PROCEDURE PP_Delete(IN PE_ID INT, IN LID INT)
BEGIN
    DECLARE vPM INT;
    DECLARE vType VARCHAR(1);
    DECLARE vM INT;
    DECLARE vQty DECIMAL(18,3);
    DECLARE vLID INT;
    DECLARE vTotal DECIMAL(18,2);
    DECLARE EXIT HANDLER FOR SQLEXCEPTION BEGIN ROLLBACK; RESIGNAL; END;
    SELECT e.PM_ID, p.PM_Type, e.M_TRID, ABS(e.Quantity) + e.FreeQty, IFNULL(LID, e.LID), e.TotalPurchase
    INTO vPM, vType, vM, vQty, vLID, vTotal
    FROM PurchaseEntry e JOIN PurchaseMaster p ON p.PM_ID = e.PM_ID WHERE e.PE_ID = PE_ID;
    IF vPM IS NOT NULL THEN
        START TRANSACTION;
        INSERT INTO M_Stock (M_TRID, LID, S_Quantity) VALUES (vM, vLID, IF(vType = 'R', vQty, -vQty))
        ON DUPLICATE KEY UPDATE S_Quantity = M_Stock.S_Quantity + VALUES(S_Quantity);
        DELETE FROM PurchaseEntry WHERE PurchaseEntry.PE_ID = PE_ID;
        UPDATE PurchaseMaster p SET p.TotAmount = p.TotAmount - vTotal, p.ModifiedOn = NOW() WHERE p.PM_ID = vPM;
        COMMIT;
    END IF;
END //

-- A whole GRN removed (both screens' Delete): its stock taken back, then its rows.
DROP PROCEDURE IF EXISTS Purchase_Remove //
CREATE PROCEDURE Purchase_Remove(IN pGRNNo VARCHAR(50), IN pCOID INT)
BEGIN
    DECLARE vID INT DEFAULT (SELECT MAX(p.PM_ID) FROM PurchaseMaster p WHERE p.GRNNo = TRIM(pGRNNo) AND p.COID = IFNULL(pCOID, p.COID));
    DECLARE EXIT HANDLER FOR SQLEXCEPTION BEGIN ROLLBACK; RESIGNAL; END;
    IF vID IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Kindly Enter the GRNNo';
    END IF;
    START TRANSACTION;
    CALL Purchase_Clear(vID);
    DELETE FROM PurchaseMaster WHERE PM_ID = vID;
    COMMIT;
END //

-- 002 frmGRN3 Delete.
DROP PROCEDURE IF EXISTS Purchase_Delete //
CREATE PROCEDURE Purchase_Delete(IN GRNNO VARCHAR(50), IN COID INT)
BEGIN
    CALL Purchase_Remove(GRNNO, COID);
END //

-- 002 frmGRN2 Delete.
DROP PROCEDURE IF EXISTS sp_Purchase_Delete //
CREATE PROCEDURE sp_Purchase_Delete(IN GRNNO VARCHAR(50), IN COID INT)
BEGIN
    CALL Purchase_Remove(GRNNO, COID);
END //

-- 002 frmGRN3 Open PO: an order's lines as GRN lines (T0, the grid's columns, at the order's
-- purchase rate and the material's tax; the screen sets LID to its location) and the order (T1,
-- with its supplier).
DROP PROCEDURE IF EXISTS GRNSelect_PO //
CREATE PROCEDURE GRNSelect_PO(IN POID INT)
BEGIN
    SELECT d.M_TRID, v.MaterialName, v.MBarcode AS Barcode, v.BatchCode AS Batch, v.MRPRate, d.PRate, 0 AS PDis, 0 AS SchDis,
           IFNULL(d.THID, v.Tax_ID) AS THID, IFNULL(t.Taxpec, 0) AS PTaxpec, v.TaxType, v.SalesRate, d.Quantity, d.FreeQty,
           0 AS PE_ID, o.PO_ID AS OrderID, v.Margin AS LastMargin, 0 AS LID
    FROM PurchaseOrderDetail d JOIN PurchaseOrder o ON o.PO_ID = d.PO_ID JOIN V_Material v ON v.M_TRID = d.M_TRID
    LEFT JOIN M_TaxHeader t ON t.THID = IFNULL(d.THID, v.Tax_ID)
    WHERE d.PO_ID = POID ORDER BY d.POD_ID;
    SELECT o.PO_ID, o.PONo, o.PODate, o.S_ID FROM PurchaseOrder o WHERE o.PO_ID = POID;
END //

-- 002 frmGRN3 Open PDA: the goods a hand-held terminal counted at LID as GRN lines (T0, at the
-- material's purchase rate and tax) and the batch (T1, with its supplier).
DROP PROCEDURE IF EXISTS PDAGRNMasterSelect //
CREATE PROCEDURE PDAGRNMasterSelect(IN PDAID INT, IN LID INT)
BEGIN
    SELECT d.M_TRID, v.MaterialName, v.MBarcode AS Barcode, v.BatchCode AS Batch, v.MRPRate, v.PurchaseRate AS PRate,
           0 AS PDis, 0 AS SchDis, v.Tax_ID AS THID, v.Tax AS PTaxpec, v.TaxType, v.SalesRate, d.Quantity, 0 AS FreeQty,
           0 AS PE_ID, g.PDAID AS OrderID, v.Margin AS LastMargin, g.LID
    FROM PDAGRNDetail d JOIN PDAGRN g ON g.PDAID = d.PDAID JOIN V_Material v ON v.M_TRID = d.M_TRID
    WHERE d.PDAID = PDAID AND g.LID = LID ORDER BY d.PDAD_ID;
    SELECT g.PDAID, g.LID, g.S_ID, g.ScanDate FROM PDAGRN g WHERE g.PDAID = PDAID AND g.LID = LID;
END //

-- 002 frmSelectGRN (pick a GRN) and frmrptPurchaseMaster: the company's purchases and returns
-- dated frmdate to todate (T0, one row per GRN), their lines (T1), other expenses (T2), pay modes
-- (T3) and the lines with their GRN's details in one table (T4).
DROP PROCEDURE IF EXISTS PurchaseMaster_rpt //
CREATE PROCEDURE PurchaseMaster_rpt(IN frmdate DATETIME, IN todate DATETIME, IN COID INT)
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tmpPurchaseRpt;
    CREATE TEMPORARY TABLE tmpPurchaseRpt AS
    SELECT p.PM_ID FROM PurchaseMaster p
    WHERE p.GRNDate BETWEEN DATE(IFNULL(frmdate, '1900-01-01')) AND DATE(IFNULL(todate, '9999-12-31'))
      AND (COID IS NULL OR p.COID = COID);
    SELECT p.PM_ID, p.GRNNo, p.GRNDate, p.BillNo, p.PurchaseDate, IFNULL(s.C_CompanyName, '') AS C_CompanyName,
           IFNULL(NULLIF(TRIM(s.S_SupplierName), ''), s.C_CompanyName) AS S_SupplierName, p.TotAmount AS TotalAmt,
           IF(p.PM_Type = 'R', 'Purchase Return', 'Purchase') AS PurchaseType, IFNULL(l.LocationName, '') AS LocationName,
           IF(p.PM_Type = 'R', 'Purchase Return', 'Purchase') AS StatusPR, p.GivenTotal AS BillAmount,
           (SELECT COUNT(*) FROM PurchaseOtherExp o WHERE o.PM_ID = p.PM_ID) AS OtherCount,
           IFNULL(st.St_StaffName, '') AS St_StaffName, IFNULL(st.St_UserID, '') AS St_UserID
    FROM PurchaseMaster p JOIN tmpPurchaseRpt r ON r.PM_ID = p.PM_ID
    LEFT JOIN M_Supplier s ON s.S_ID = p.S_ID LEFT JOIN M_Location l ON l.LID = p.LID LEFT JOIN M_Staff st ON st.St_ID = p.USID
    ORDER BY p.GRNDate, p.PM_ID;
    SELECT e.PM_ID, e.PE_ID, v.MBarcode, v.BatchCode, v.MaterialName, v.MaterialCategory, v.DesignName, v.C_Colorname, v.BrandName,
           e.PRate AS PurchasePrice, e.PTaxpec AS Tax, e.PDis AS DiscountPer, e.NetRate AS PurchaseNetPrice,
           e.Quantity AS PE_Quantity, e.TotalPurchase AS ptotal, e.FreeQty, e.SchDis
    FROM PurchaseEntry e JOIN tmpPurchaseRpt r ON r.PM_ID = e.PM_ID LEFT JOIN V_Material v ON v.M_TRID = e.M_TRID
    ORDER BY e.PM_ID, e.PE_ID;
    SELECT o.PM_ID, IFNULL(h.HEAD_NAME, '') AS O_HeaderName, o.Amt AS OAmount
    FROM PurchaseOtherExp o JOIN tmpPurchaseRpt r ON r.PM_ID = o.PM_ID LEFT JOIN M_Header h ON h.HEAD_ID = o.Header
    ORDER BY o.PM_ID, o.PO_ExpID;
    SELECT m.PM_ID, CASE m.PMO_ID WHEN 1 THEN 'Cash' WHEN 2 THEN 'Credit' ELSE CONCAT('Mode ', m.PMO_ID) END AS PayModeType,
           m.Amount
    FROM PurchasePaymode m JOIN tmpPurchaseRpt r ON r.PM_ID = m.PM_ID ORDER BY m.PM_ID, m.PP_ID;
    SELECT p.PM_ID, p.GRNNo, p.BillNo, IFNULL(NULLIF(TRIM(s.S_SupplierName), ''), s.C_CompanyName) AS S_SupplierName,
           p.PurchaseDate, IFNULL(l.LocationName, '') AS LocationName, v.MBarcode, v.BatchCode, v.MaterialName,
           v.MaterialCategory, v.DesignName, v.C_Colorname, v.BrandName, e.PRate AS PurchasePrice, e.PTaxpec AS Tax,
           e.PDis AS DiscountPer, e.NetRate AS PurchaseNetPrice, e.Quantity AS PE_Quantity, e.TotalPurchase AS ptotal,
           v.MRPRate, v.SalesRate, v.ExpDate, e.FreeQty, e.SchDis
    FROM PurchaseEntry e JOIN tmpPurchaseRpt r ON r.PM_ID = e.PM_ID JOIN PurchaseMaster p ON p.PM_ID = e.PM_ID
    LEFT JOIN M_Supplier s ON s.S_ID = p.S_ID LEFT JOIN M_Location l ON l.LID = e.LID LEFT JOIN V_Material v ON v.M_TRID = e.M_TRID
    ORDER BY p.GRNDate, e.PM_ID, e.PE_ID;
    DROP TEMPORARY TABLE IF EXISTS tmpPurchaseRpt;
END //

-- ---------------------------------------------------------------------------------------------
-- Stock transfer and physical stock
-- ---------------------------------------------------------------------------------------------

-- 002 frmStockTransfer: the company's locations (T0).
DROP PROCEDURE IF EXISTS StockTransfer_Load //
CREATE PROCEDURE StockTransfer_Load(IN COID INT)
BEGIN
    SELECT l.LID, l.LocationName FROM M_Location l WHERE COID IS NULL OR l.COID = COID ORDER BY l.LID;
END //

-- 002 frmStockTransfer: the materials stocked at LID with their stock (S_Quantity), an unticked
-- box (chk) and an empty quantity to transfer (Qty).
DROP PROCEDURE IF EXISTS Stocktranser_Material //
CREATE PROCEDURE Stocktranser_Material(IN LID INT)
BEGIN
    SELECT 0 AS chk, v.M_TRID, v.M_ID, v.MaterialCode, v.MBarcode, v.BatchCode, v.MaterialName, v.BrandName, v.MaterialCategory,
           v.MSize, v.C_Colorname, v.DesignName, s.S_Quantity, CAST(0 AS DECIMAL(18,3)) AS Qty, v.MRPRate, v.PurchaseRate,
           v.SalesRate, v.WholesaleRate, v.ExpDate
    FROM M_Stock s JOIN V_Material v ON v.M_TRID = s.M_TRID
    WHERE s.LID = LID ORDER BY v.MaterialName, v.M_TRID;
END //

-- 002 frmStockTransfer Transfer: moves each "M_TRID:Qty:]" from LIDFrm to LIDTo and records it.
DROP PROCEDURE IF EXISTS StockTransfer_Insert //
CREATE PROCEDURE StockTransfer_Insert(IN LIDTo INT, IN LIDFrm INT, IN COID INT, IN Customer TEXT)
BEGIN
    DECLARE rest TEXT DEFAULT IFNULL(Customer, '');
    DECLARE item TEXT;
    DECLARE vID INT;
    DECLARE vM INT;
    DECLARE vQty DECIMAL(18,3);
    DECLARE EXIT HANDLER FOR SQLEXCEPTION BEGIN ROLLBACK; RESIGNAL; END;
    IF LIDTo IS NULL OR LIDFrm IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Kindly Select the Location';
    END IF;
    IF LIDTo = LIDFrm THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'From and To Location are the same';
    END IF;
    START TRANSACTION;
    INSERT INTO StockTransfer (LIDFrm, LIDTo, COID, TransferDate) VALUES (LIDFrm, LIDTo, IFNULL(COID, 1), NOW());
    SET vID = LAST_INSERT_ID();
    WHILE LOCATE(':]', rest) > 0 DO
        SET item = SUBSTRING_INDEX(rest, ':]', 1);
        SET rest = SUBSTRING(rest, CHAR_LENGTH(item) + 3);
        SET vM = Purchase_Num(Purchase_Part(item, 1));
        SET vQty = Purchase_Num(Purchase_Part(item, 2));
        IF vM > 0 AND vQty > 0 THEN
            INSERT INTO StockTransferDetail (ST_ID, M_TRID, Qty) VALUES (vID, vM, vQty);
            INSERT INTO M_Stock (M_TRID, LID, S_Quantity) VALUES (vM, LIDFrm, -vQty)
            ON DUPLICATE KEY UPDATE S_Quantity = M_Stock.S_Quantity + VALUES(S_Quantity);
            INSERT INTO M_Stock (M_TRID, LID, S_Quantity) VALUES (vM, LIDTo, vQty)
            ON DUPLICATE KEY UPDATE S_Quantity = M_Stock.S_Quantity + VALUES(S_Quantity);
        END IF;
    END WHILE;
    COMMIT;
END //

-- 002 frmPhysicalStock2 Save: the counted quantity becomes the material's stock at LID; the count
-- is kept with the stock it replaced.
DROP PROCEDURE IF EXISTS PhyicalStockAdd //
CREATE PROCEDURE PhyicalStockAdd(IN COID INT, IN LID INT, IN S_Quantity DECIMAL(18,3), IN M_TRID INT)
BEGIN
    DECLARE vOld DECIMAL(18,3) DEFAULT IFNULL((SELECT s.S_Quantity FROM M_Stock s WHERE s.M_TRID = M_TRID AND s.LID = LID), 0);
    IF IFNULL(M_TRID, 0) <= 0 THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Material is not Exists';
    END IF;
    INSERT INTO PhysicalStock (M_TRID, LID, COID, OldQty, CountedQty, CountDate)
    VALUES (M_TRID, LID, IFNULL(COID, 1), vOld, IFNULL(S_Quantity, 0), NOW());
    INSERT INTO M_Stock (M_TRID, LID, S_Quantity) VALUES (M_TRID, LID, IFNULL(S_Quantity, 0))
    ON DUPLICATE KEY UPDATE S_Quantity = VALUES(S_Quantity);
END //

DELIMITER ;
