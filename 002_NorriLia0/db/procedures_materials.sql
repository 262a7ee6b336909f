-- Procedures of the material jobs: material master, material search, link retail product, star
-- items, scan product, Excel migration, and the material lookups the POS and purchases call.
SET sql_mode = '';
DELIMITER //

-- Rates some callers send as the editors' display text ("1,234.50"): the number, or 0.
DROP FUNCTION IF EXISTS Material_Amount //
CREATE FUNCTION Material_Amount(txt VARCHAR(50)) RETURNS DECIMAL(18,2) DETERMINISTIC
BEGIN
    RETURN IFNULL(CAST(NULLIF(TRIM(REPLACE(txt, ',', '')), '') AS DECIMAL(18,2)), 0);
END //

-- 002 MaterialMaster: units (T0), categories (T1), brands (T2), companies (T3), locations (T4),
-- suppliers (T5), taxes (T6) and the company's materials for the grid (T7).
DROP PROCEDURE IF EXISTS MaterialMaster_Load //
CREATE PROCEDURE MaterialMaster_Load(IN COID INT, IN LID INT)
BEGIN
    SELECT u.UID, u.UnitName, u.UShortName FROM M_Unit u ORDER BY u.UID;
    SELECT c.MC_ID, c.MaterialCategory, c.CShortName FROM M_Category c ORDER BY c.MaterialCategory;
    SELECT b.B_ID, b.BrandName, b.BShortName FROM M_Brand b ORDER BY b.BrandName;
    SELECT c.COID, c.CompanyName FROM M_Company c ORDER BY c.COID;
    SELECT l.LID, l.LocationName, l.LocationType FROM M_Location l ORDER BY l.LID;
    SELECT s.S_ID, s.C_CompanyName, s.S_SupplierName FROM M_Supplier s WHERE s.S_Status = 'A' ORDER BY s.C_CompanyName;
    SELECT t.THID AS TID, t.Taxheader, t.Taxpec FROM M_TaxHeader t ORDER BY t.THID;
    SELECT v.M_TRID, v.MBarcode, v.MaterialName, v.PurchaseRate, v.SalesRate, v.WholesaleRate, v.MN_ID, v.M_ID
    FROM V_Material v WHERE COID IS NULL OR v.COID = COID ORDER BY v.MaterialName, v.M_TRID;
END //

-- 002 MaterialMaster: saves a material ('A' adds it with its barcode and a stock row at LOID and
-- moves the MAT number on, 'U' updates the one of M_TRID, 'D' deletes it while it holds no stock).
DROP PROCEDURE IF EXISTS sp_MaterialMaster //
CREATE PROCEDURE sp_MaterialMaster(IN mode VARCHAR(5), IN M_TRID INT, IN MN_ID VARCHAR(50), IN MBarcode VARCHAR(100),
    IN ItemName VARCHAR(150), IN PrintName VARCHAR(150), IN PurchaseRate DECIMAL(18,2), IN SalesRate DECIMAL(18,2),
    IN WholesaleRate DECIMAL(18,2), IN FixedRate DECIMAL(18,2), IN COID INT, IN LOID INT, IN MinQty DECIMAL(18,3),
    IN MC_ID INT, IN B_ID INT, IN UID INT, IN TID INT, IN TaxType INT, IN S_ID INT, IN MarginType VARCHAR(1),
    IN Margin DECIMAL(18,2), IN Discountper DECIMAL(18,2), IN Discountamt DECIMAL(18,2), IN NoDiscount TINYINT,
    IN Status VARCHAR(1))
BEGIN
    DECLARE vMID INT DEFAULT NULL;
    DECLARE vTRID INT DEFAULT NULL;
    DECLARE vName VARCHAR(150) DEFAULT TRIM(IFNULL(ItemName, ''));
    DECLARE vBarcode VARCHAR(100) DEFAULT TRIM(IFNULL(MBarcode, ''));
    DECLARE vCOID INT DEFAULT IFNULL(COID, 1);
    DECLARE vLOID INT DEFAULT IFNULL(LOID, 1);
    IF mode = 'D' THEN
        IF EXISTS (SELECT 1 FROM M_Stock s WHERE s.M_TRID = M_TRID AND s.S_Quantity <> 0) THEN
            SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'The Product has Stock, it can''t be Deleted';
        END IF;
        SELECT t.M_ID INTO vMID FROM M_MaterialTR t WHERE t.M_TRID = M_TRID;
        DELETE FROM M_Stock WHERE M_Stock.M_TRID = M_TRID;
        DELETE FROM M_MaterialTR WHERE M_MaterialTR.M_TRID = M_TRID;
        DELETE FROM M_Material WHERE M_Material.M_ID = vMID
            AND NOT EXISTS (SELECT 1 FROM M_MaterialTR t WHERE t.M_ID = vMID);
    ELSE
        IF vName = '' THEN
            SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Please Enter the Product Name';
        END IF;
        IF vBarcode = '' THEN
            SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Please Enter the Barcode';
        END IF;
        IF mode = 'U' THEN
            SELECT t.M_ID INTO vMID FROM M_MaterialTR t WHERE t.M_TRID = M_TRID;
            IF vMID IS NULL THEN
                SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'No Data.';
            END IF;
            SET vTRID = M_TRID;
        END IF;
        IF EXISTS (SELECT 1 FROM M_Material m WHERE m.MaterialName = vName AND m.M_ID <> IFNULL(vMID, 0)) THEN
            SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'The Product Name already Exists';
        END IF;
        IF EXISTS (SELECT 1 FROM M_MaterialTR t WHERE t.MBarcode = vBarcode AND t.M_ID <> IFNULL(vMID, 0)) THEN
            SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'This Barcode already Exists';
        END IF;
        IF mode = 'A' THEN
            INSERT INTO M_Material (MaterialCode, MaterialName, ShortName, MC_ID, B_ID, UID, THID, TaxType, S_ID, COID,
                MarginType, Discountno, SaleDiscountamt, NoDiscount, MinQty, Status)
            VALUES (TRIM(IFNULL(MN_ID, '')), vName, IF(TRIM(IFNULL(PrintName, '')) = '', vName, TRIM(PrintName)), MC_ID, B_ID, UID, TID,
                IFNULL(TaxType, 0), S_ID, vCOID, IFNULL(MarginType, 'D'), IFNULL(Discountper, 0), IFNULL(Discountamt, 0),
                IFNULL(NoDiscount, 0), IFNULL(MinQty, 0), IFNULL(Status, 'A'));
            SET vMID = LAST_INSERT_ID();
            UPDATE M_Material m SET m.MaterialCode = CONCAT('M', LPAD(vMID, 4, '0')) WHERE m.M_ID = vMID AND m.MaterialCode = '';
            INSERT INTO M_MaterialTR (M_ID, MBarcode, BatchCode, PurchaseRate, SalesRate, WholesaleRate, MRPRate, FixedRate, Margin)
            VALUES (vMID, vBarcode, vBarcode, IFNULL(PurchaseRate, 0), IFNULL(SalesRate, 0), IFNULL(WholesaleRate, 0),
                IF(IFNULL(FixedRate, 0) > 0, FixedRate, IFNULL(SalesRate, 0)), IFNULL(FixedRate, 0), IFNULL(Margin, 0));
            SET vTRID = LAST_INSERT_ID();
            CALL BillNo_Advance('MAT', vLOID, vCOID);
        ELSE
            UPDATE M_Material m SET m.MaterialCode = IF(TRIM(IFNULL(MN_ID, '')) = '', m.MaterialCode, TRIM(MN_ID)),
                m.MaterialName = vName, m.ShortName = IF(TRIM(IFNULL(PrintName, '')) = '', vName, TRIM(PrintName)),
                m.MC_ID = MC_ID, m.B_ID = B_ID, m.UID = UID, m.THID = TID, m.TaxType = IFNULL(TaxType, 0), m.S_ID = S_ID,
                m.COID = vCOID, m.MarginType = IFNULL(MarginType, 'D'), m.Discountno = IFNULL(Discountper, 0),
                m.SaleDiscountamt = IFNULL(Discountamt, 0), m.NoDiscount = IFNULL(NoDiscount, 0), m.MinQty = IFNULL(MinQty, 0),
                m.Status = IFNULL(Status, 'A')
            WHERE m.M_ID = vMID;
            UPDATE M_MaterialTR t SET t.MBarcode = vBarcode, t.PurchaseRate = IFNULL(PurchaseRate, 0),
                t.SalesRate = IFNULL(SalesRate, 0), t.WholesaleRate = IFNULL(WholesaleRate, 0),
                t.MRPRate = IF(IFNULL(FixedRate, 0) > 0, FixedRate, IFNULL(SalesRate, 0)), t.FixedRate = IFNULL(FixedRate, 0),
                t.Margin = IFNULL(Margin, 0)
            WHERE t.M_TRID = vTRID;
        END IF;
        INSERT IGNORE INTO M_Stock (M_TRID, LID, S_Quantity) VALUES (vTRID, vLOID, 0);
        SELECT vTRID AS M_TRID;
    END IF;
END //

-- 002 frmLinkRetailProduct (Save): the linked item of M_TRID gets the item code, barcode, name,
-- rates (sent as display text) and minimum quantity shown.
DROP PROCEDURE IF EXISTS sp_MaterialMaster_LinkUpdate //
CREATE PROCEDURE sp_MaterialMaster_LinkUpdate(IN mode VARCHAR(5), IN M_TRID INT, IN MN_ID VARCHAR(50), IN MBarcode VARCHAR(100),
    IN ItemName VARCHAR(150), IN PrintName VARCHAR(150), IN PurchaseRate VARCHAR(50), IN SalesRate VARCHAR(50),
    IN WholesaleRate VARCHAR(50), IN FixedRate VARCHAR(50), IN COID INT, IN LOID INT, IN MinQty DECIMAL(18,3))
BEGIN
    DECLARE vMID INT DEFAULT NULL;
    DECLARE vName VARCHAR(150) DEFAULT TRIM(IFNULL(ItemName, ''));
    DECLARE vBarcode VARCHAR(100) DEFAULT TRIM(IFNULL(MBarcode, ''));
    IF mode = 'U' THEN
        SELECT t.M_ID INTO vMID FROM M_MaterialTR t WHERE t.M_TRID = M_TRID;
        IF vMID IS NULL THEN
            SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'No Data.';
        END IF;
        IF EXISTS (SELECT 1 FROM M_Material m WHERE m.MaterialName = vName AND m.M_ID <> vMID) THEN
            SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'The Product Name already Exists';
        END IF;
        IF EXISTS (SELECT 1 FROM M_MaterialTR t WHERE t.MBarcode = vBarcode AND t.M_ID <> vMID) THEN
            SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'This Barcode already Exists';
        END IF;
        UPDATE M_Material m SET m.MaterialCode = IF(TRIM(IFNULL(MN_ID, '')) = '', m.MaterialCode, TRIM(MN_ID)),
            m.MaterialName = IF(vName = '', m.MaterialName, vName),
            m.ShortName = IF(TRIM(IFNULL(PrintName, '')) = '', m.ShortName, TRIM(PrintName)),
            m.MinQty = IFNULL(MinQty, m.MinQty)
        WHERE m.M_ID = vMID;
        UPDATE M_MaterialTR t SET t.MBarcode = IF(vBarcode = '', t.MBarcode, vBarcode),
            t.PurchaseRate = Material_Amount(PurchaseRate), t.SalesRate = Material_Amount(SalesRate),
            t.WholesaleRate = Material_Amount(WholesaleRate), t.FixedRate = Material_Amount(FixedRate)
        WHERE t.M_TRID = M_TRID;
    END IF;
END //

-- 002 POS, sales order, purchases, physical stock, link and scan screens (dbClass.GetMeterial):
-- one barcode/batch with its rates, tax, discount and its stock at LID (LID 0, as physical stock
-- passes it: over all locations). ST 1 (selling) finds active materials only; CrQty is the
-- quantity being entered.
DROP PROCEDURE IF EXISTS GetMeterial //
CREATE PROCEDURE GetMeterial(IN M_TRID INT, IN LID INT, IN ST INT, IN CrQty DECIMAL(18,3))
BEGIN
    SELECT v.*, IFNULL((SELECT SUM(s.S_Quantity) FROM M_Stock s WHERE s.M_TRID = v.M_TRID AND (LID = 0 OR s.LID = LID)), 0) AS S_Quantity
    FROM V_Material v
    WHERE v.M_TRID = M_TRID AND (IFNULL(ST, 0) = 0 OR v.Status = 'A');
END //

-- 002 dbClass.GetMeterial_ID (purchase entry, barcode labels, material master): one barcode/batch
-- with its stock over all locations.
DROP PROCEDURE IF EXISTS GetMaterial_ID //
CREATE PROCEDURE GetMaterial_ID(IN M_TRID INT)
BEGIN
    SELECT v.*, IFNULL((SELECT SUM(s.S_Quantity) FROM M_Stock s WHERE s.M_TRID = v.M_TRID), 0) AS S_Quantity
    FROM V_Material v WHERE v.M_TRID = M_TRID;
END //

-- 002 dbClass.GetMeterialBarcode (purchase entry, material master): every batch of a barcode.
DROP PROCEDURE IF EXISTS GetGRNMaterial //
CREATE PROCEDURE GetGRNMaterial(IN MBarcode VARCHAR(100))
BEGIN
    SELECT v.*, IFNULL((SELECT SUM(s.S_Quantity) FROM M_Stock s WHERE s.M_TRID = v.M_TRID), 0) AS S_Quantity
    FROM V_Material v WHERE v.MBarcode = TRIM(MBarcode) ORDER BY v.M_TRID;
END //

-- 002 POS, sales order, physical stock, scan product: the company's active materials with their
-- stock at LID (T0), the taxes (T1, "." the none entry) and the staff (T2, "." the none entry).
DROP PROCEDURE IF EXISTS LoadPOS //
CREATE PROCEDURE LoadPOS(IN COID INT, IN LID INT)
BEGIN
    SELECT v.M_TRID, v.M_ID, v.MN_ID, v.MaterialName, v.ShortName, v.MBarcode, v.BatchCode, v.MRPRate, v.SalesRate,
           v.WholesaleRate, v.PurchaseRate AS Cost, IFNULL(s.S_Quantity, 0) AS S_Quantity
    FROM V_Material v LEFT JOIN M_Stock s ON s.M_TRID = v.M_TRID AND s.LID = LID
    WHERE v.Status = 'A' AND (COID IS NULL OR v.COID = COID)
    ORDER BY v.MaterialName, v.M_TRID;
    SELECT t.THID, t.THCode, t.Taxheader, t.Taxpec FROM M_TaxHeader t ORDER BY t.THID;
    SELECT s.St_ID, s.St_StaffName, IFNULL(s.St_Code, '') AS St_Code FROM M_Staff s WHERE s.St_Active = 1 ORDER BY s.St_ID;
END //

-- 002 frmLinkRetailProduct: the company's barcodes and item codes to look a typed one up in.
DROP PROCEDURE IF EXISTS GRN_Load3 //
CREATE PROCEDURE GRN_Load3(IN COID INT)
BEGIN
    SELECT v.M_TRID, v.MN_ID, v.MBarcode, v.MaterialName, v.PurchaseRate, v.SalesRate, v.WholesaleRate
    FROM V_Material v WHERE COID IS NULL OR v.COID = COID ORDER BY v.M_TRID;
END //

-- 002 MSearch: the batches sharing a barcode, with their stock at LID (St 1: active only).
DROP PROCEDURE IF EXISTS MSearch_New //
CREATE PROCEDURE MSearch_New(IN MBarcode VARCHAR(100), IN COID INT, IN LID INT, IN St INT)
BEGIN
    SELECT v.M_TRID, v.M_ID, v.MBarcode, v.BatchCode, v.MaterialName, v.SalesRate, v.MRPRate, v.WholesaleRate,
           v.PurchaseRate, v.ExpDate, IFNULL(s.S_Quantity, 0) AS S_Quantity
    FROM V_Material v LEFT JOIN M_Stock s ON s.M_TRID = v.M_TRID AND s.LID = LID
    WHERE v.MBarcode = TRIM(MBarcode) AND (COID IS NULL OR v.COID = COID) AND (IFNULL(St, 0) = 0 OR v.Status = 'A')
    ORDER BY v.M_TRID;
END //

-- 002 MSearch (GMN_ID set): the batches of one material, with their stock at LID.
DROP PROCEDURE IF EXISTS GetMID //
CREATE PROCEDURE GetMID(IN M_ID INT, IN COID INT, IN LID INT)
BEGIN
    SELECT v.M_TRID, v.M_ID, v.MBarcode, v.BatchCode, v.MaterialName, v.SalesRate, v.MRPRate, v.WholesaleRate,
           v.PurchaseRate, v.ExpDate, IFNULL(s.S_Quantity, 0) AS S_Quantity
    FROM V_Material v LEFT JOIN M_Stock s ON s.M_TRID = v.M_TRID AND s.LID = LID
    WHERE v.M_ID = M_ID AND (COID IS NULL OR v.COID = COID)
    ORDER BY v.M_TRID;
END //

-- 002 MSearch: the description of one material (one row).
DROP PROCEDURE IF EXISTS MSearch //
CREATE PROCEDURE MSearch(IN M_ID INT)
BEGIN
    SELECT m.MaterialName, IFNULL(c.MaterialCategory, '') AS MaterialCategory, IFNULL(co.C_Colorname, '') AS C_Colorname,
           IFNULL(b.BrandName, '') AS BrandName, IFNULL(d.DesignName, '') AS DesignName, m.MSize
    FROM M_Material m
    LEFT JOIN M_Category c ON c.MC_ID = m.MC_ID
    LEFT JOIN M_Color co ON co.C_ID = m.C_ID
    LEFT JOIN M_Brand b ON b.B_ID = m.B_ID
    LEFT JOIN M_Design d ON d.D_ID = m.D_ID
    WHERE m.M_ID = M_ID;
END //

-- 002 frmStarItems: the product names offered while typing.
DROP PROCEDURE IF EXISTS MN_Name_select //
CREATE PROCEDURE MN_Name_select()
BEGIN
    SELECT m.MaterialCode AS MN_ID, m.MaterialName AS MN_Name FROM M_Material m WHERE m.Status = 'A' ORDER BY m.MaterialName;
END //

-- 002 frmMigrationMaster "Process 1", first call: the category, brand, department and manufacturer
-- named are added when missing; gives the M_ID of a material of that name (0: none yet).
DROP PROCEDURE IF EXISTS MIGRATIONMASTER //
CREATE PROCEDURE MIGRATIONMASTER(IN INAME VARCHAR(150), IN SNAME VARCHAR(150), IN MCNAME VARCHAR(100),
    IN BNAME VARCHAR(100), IN DNAME VARCHAR(100), IN CNAME VARCHAR(100))
BEGIN
    IF TRIM(IFNULL(MCNAME, '')) <> '' THEN
        INSERT IGNORE INTO M_Category (MaterialCategory, CShortName) VALUES (TRIM(MCNAME), LEFT(TRIM(MCNAME), 20));
    END IF;
    IF TRIM(IFNULL(BNAME, '')) <> '' THEN
        INSERT IGNORE INTO M_Brand (BrandName, BShortName) VALUES (TRIM(BNAME), LEFT(TRIM(BNAME), 20));
    END IF;
    IF TRIM(IFNULL(DNAME, '')) <> '' THEN
        INSERT IGNORE INTO M_Design (DesignName) VALUES (TRIM(DNAME));
    END IF;
    IF TRIM(IFNULL(CNAME, '')) <> '' THEN
        INSERT IGNORE INTO M_Color (C_Colorname) VALUES (TRIM(CNAME));
    END IF;
    SELECT IFNULL((SELECT m.M_ID FROM M_Material m WHERE m.MaterialName = TRIM(INAME)), 0) AS M_ID;
END //

-- 002 frmMigrationMaster "Process 1", second call: adds the material (print name SNAME) in those
-- groups, counted in units, untaxed, with the next MAT item code; a name already there is refused.
DROP PROCEDURE IF EXISTS MIGRATIONMASTER2 //
CREATE PROCEDURE MIGRATIONMASTER2(IN INAME VARCHAR(150), IN SNAME VARCHAR(150), IN MCNAME VARCHAR(100),
    IN BNAME VARCHAR(100), IN DNAME VARCHAR(100), IN CNAME VARCHAR(100))
BEGIN
    DECLARE vName VARCHAR(150) DEFAULT TRIM(IFNULL(INAME, ''));
    DECLARE vMID INT;
    IF vName = '' THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Please Enter the Product Name';
    END IF;
    IF EXISTS (SELECT 1 FROM M_Material m WHERE m.MaterialName = vName) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'DUPLICATE NAME FOUND';
    END IF;
    INSERT INTO M_Material (MaterialCode, MaterialName, ShortName, MC_ID, B_ID, D_ID, C_ID, UID, THID, COID)
    VALUES (IFNULL(Material_NextCode(), ''), vName, IF(TRIM(IFNULL(SNAME, '')) = '', vName, TRIM(SNAME)),
        (SELECT c.MC_ID FROM M_Category c WHERE c.MaterialCategory = TRIM(MCNAME)),
        (SELECT b.B_ID FROM M_Brand b WHERE b.BrandName = TRIM(BNAME)),
        (SELECT d.D_ID FROM M_Design d WHERE d.DesignName = TRIM(DNAME)),
        (SELECT c.C_ID FROM M_Color c WHERE c.C_Colorname = TRIM(CNAME)),
        (SELECT u.UID FROM M_Unit u WHERE u.UnitName = 'Number'),
        (SELECT t.THID FROM M_TaxHeader t WHERE t.THCode = '.'), 1);
    SET vMID = LAST_INSERT_ID();
    UPDATE M_Material m SET m.MaterialCode = CONCAT('M', LPAD(vMID, 4, '0')) WHERE m.M_ID = vMID AND m.MaterialCode = '';
    CALL BillNo_Advance('MAT', 0, 0);
END //

-- The next material item code as GetBillNoFormate gives it for MAT (every location's row).
DROP FUNCTION IF EXISTS Material_NextCode //
CREATE FUNCTION Material_NextCode() RETURNS VARCHAR(50) READS SQL DATA
BEGIN
    RETURN (SELECT CONCAT(b.Alpa, IF(CHAR_LENGTH(b.BillNumber) >= CHAR_LENGTH(b.Year), b.BillNumber, LPAD(b.BillNumber, CHAR_LENGTH(b.Year), '0')))
            FROM BillNoSetting b WHERE b.Header = 'MAT' AND b.LID = 0 AND b.COID = 0);
END //

-- 002 frmMigrationMaster "Process 2": a barcode of a material (added by name when missing) with
-- its rates and its stock at the first location; a barcode already there is refused.
DROP PROCEDURE IF EXISTS ImportMasterData //
CREATE PROCEDURE ImportMasterData(IN MaterialName VARCHAR(150), IN MBarcode VARCHAR(100), IN BatchCode VARCHAR(100),
    IN WholeSale DECIMAL(18,2), IN PurchaseRate DECIMAL(18,2), IN SalesRate DECIMAL(18,2), IN LiveStock DECIMAL(18,3))
BEGIN
    DECLARE vName VARCHAR(150) DEFAULT TRIM(IFNULL(MaterialName, ''));
    DECLARE vBarcode VARCHAR(100) DEFAULT TRIM(IFNULL(MBarcode, ''));
    DECLARE vMID INT DEFAULT NULL;
    DECLARE vTRID INT;
    IF vName = '' OR vBarcode = '' THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Please Enter the Product Name and Barcode';
    END IF;
    IF EXISTS (SELECT 1 FROM M_MaterialTR t WHERE t.MBarcode = vBarcode) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'DUPLICATE BARCODE FOUND';
    END IF;
    SELECT m.M_ID INTO vMID FROM M_Material m WHERE m.MaterialName = vName;
    IF vMID IS NULL THEN
        CALL MIGRATIONMASTER2(vName, vName, NULL, NULL, NULL, NULL);
        SELECT m.M_ID INTO vMID FROM M_Material m WHERE m.MaterialName = vName;
    END IF;
    INSERT INTO M_MaterialTR (M_ID, MBarcode, BatchCode, PurchaseRate, SalesRate, WholesaleRate, MRPRate)
    VALUES (vMID, vBarcode, IF(TRIM(IFNULL(BatchCode, '')) = '', vBarcode, TRIM(BatchCode)), IFNULL(PurchaseRate, 0),
        IFNULL(SalesRate, 0), IFNULL(WholeSale, 0), IFNULL(SalesRate, 0));
    SET vTRID = LAST_INSERT_ID();
    INSERT INTO M_Stock (M_TRID, LID, S_Quantity) SELECT vTRID, MIN(l.LID), IFNULL(LiveStock, 0) FROM M_Location l;
END //

DELIMITER ;
