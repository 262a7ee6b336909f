-- Tables of the material jobs (material master, search, link, star items, scan, Excel migration)
-- and the stock that purchases and sales move.
SET sql_mode = '';

-- Lookups of the material master.
CREATE TABLE IF NOT EXISTS M_Unit (
    UID INT AUTO_INCREMENT PRIMARY KEY,
    UnitName VARCHAR(50) NOT NULL UNIQUE,
    UShortName VARCHAR(20) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS M_Category (
    MC_ID INT AUTO_INCREMENT PRIMARY KEY,
    MaterialCategory VARCHAR(100) NOT NULL UNIQUE,
    CShortName VARCHAR(20) NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS M_Brand (
    B_ID INT AUTO_INCREMENT PRIMARY KEY,
    BrandName VARCHAR(100) NOT NULL UNIQUE,
    BShortName VARCHAR(20) NOT NULL DEFAULT ''
);

-- "Department" in the material search (DesignName) and "Manufacturer" (C_Colorname).
CREATE TABLE IF NOT EXISTS M_Design (
    D_ID INT AUTO_INCREMENT PRIMARY KEY,
    DesignName VARCHAR(100) NOT NULL UNIQUE
);

CREATE TABLE IF NOT EXISTS M_Color (
    C_ID INT AUTO_INCREMENT PRIMARY KEY,
    C_Colorname VARCHAR(100) NOT NULL UNIQUE
);

-- Tax headers: Taxpec is the percentage; the row whose THCode is "." is the "no tax" entry.
CREATE TABLE IF NOT EXISTS M_TaxHeader (
    THID INT AUTO_INCREMENT PRIMARY KEY,
    THCode VARCHAR(20) NOT NULL UNIQUE,
    Taxheader VARCHAR(100) NOT NULL,
    Taxpec DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- The POS reads the staff member whose code is "." as the "no salesman" entry.
ALTER TABLE M_Staff ADD COLUMN IF NOT EXISTS St_Code VARCHAR(20) NULL;

-- A material (product): MaterialCode is its item code (the MAT number, shown as MN_ID),
-- ShortName its print name. TaxType 0 exclusive / 1 inclusive, MarginType U markup / D markdown,
-- Discountno the sale discount %, SaleDiscountamt that discount as an amount, NoDiscount (DisType
-- 'N') a product that takes no discount, Status 'A' active / 'I' inactive.
CREATE TABLE IF NOT EXISTS M_Material (
    M_ID INT AUTO_INCREMENT PRIMARY KEY,
    MaterialCode VARCHAR(50) NOT NULL DEFAULT '',
    MaterialName VARCHAR(150) NOT NULL UNIQUE,
    ShortName VARCHAR(150) NOT NULL DEFAULT '',
    MC_ID INT NULL,
    B_ID INT NULL,
    D_ID INT NULL,
    C_ID INT NULL,
    UID INT NULL,
    THID INT NULL,
    TaxType INT NOT NULL DEFAULT 0,
    S_ID INT NULL,
    COID INT NOT NULL DEFAULT 1,
    MarginType VARCHAR(1) NOT NULL DEFAULT 'D',
    MSize VARCHAR(50) NOT NULL DEFAULT '',
    Discountno DECIMAL(18,2) NOT NULL DEFAULT 0,
    SaleDiscountamt DECIMAL(18,2) NOT NULL DEFAULT 0,
    NoDiscount TINYINT(1) NOT NULL DEFAULT 0,
    MinQty DECIMAL(18,3) NOT NULL DEFAULT 0,
    Status VARCHAR(1) NOT NULL DEFAULT 'A',
    CreatedOn DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);

-- A barcode/batch of a material with its rates (M_TRID, what bills and purchases refer to).
-- LinkM_Trid: the linked retail item of a wholesale item (0: none).
CREATE TABLE IF NOT EXISTS M_MaterialTR (
    M_TRID INT AUTO_INCREMENT PRIMARY KEY,
    M_ID INT NOT NULL,
    MBarcode VARCHAR(100) NOT NULL,
    BatchCode VARCHAR(100) NOT NULL DEFAULT '',
    PurchaseRate DECIMAL(18,2) NOT NULL DEFAULT 0,
    SalesRate DECIMAL(18,2) NOT NULL DEFAULT 0,
    WholesaleRate DECIMAL(18,2) NOT NULL DEFAULT 0,
    MRPRate DECIMAL(18,2) NOT NULL DEFAULT 0,
    FixedRate DECIMAL(18,2) NOT NULL DEFAULT 0,
    Margin DECIMAL(18,2) NOT NULL DEFAULT 0,
    ExpDate DATE NULL,
    LinkM_Trid INT NOT NULL DEFAULT 0,
    KEY IX_MaterialTR_Barcode (MBarcode),
    KEY IX_MaterialTR_M_ID (M_ID)
);

-- Stock of each barcode/batch at each location; purchases add to it, sales take from it.
CREATE TABLE IF NOT EXISTS M_Stock (
    M_TRID INT NOT NULL,
    LID INT NOT NULL,
    S_Quantity DECIMAL(18,3) NOT NULL DEFAULT 0,
    PRIMARY KEY (M_TRID, LID)
);

-- One row per barcode/batch with everything the callers read about it (stock is joined by the
-- procedures, per location).
CREATE OR REPLACE VIEW V_Material AS
SELECT t.M_TRID, m.M_ID, m.MaterialCode AS MN_ID, m.MaterialCode, m.MaterialName, m.ShortName,
       t.MBarcode, t.MBarcode AS Barcode, t.BatchCode, t.PurchaseRate, t.SalesRate, t.WholesaleRate,
       t.MRPRate, t.MRPRate AS MRP, t.FixedRate, t.SalesRate AS FixedPrice, t.Margin, t.ExpDate, t.LinkM_Trid,
       m.MC_ID, IFNULL(c.MaterialCategory, '') AS MaterialCategory,
       m.B_ID, IFNULL(b.BrandName, '') AS BrandName,
       m.D_ID, IFNULL(d.DesignName, '') AS DesignName,
       m.C_ID, IFNULL(co.C_Colorname, '') AS C_Colorname, m.MSize,
       m.UID, IFNULL(u.UnitName, 'Number') AS UnitName,
       IFNULL(m.THID, 0) AS Tax_ID, IFNULL(tx.Taxheader, '') AS Taxheader, IFNULL(tx.Taxpec, 0) AS Tax,
       m.TaxType, IF(m.NoDiscount = 1, 'N', 'S') AS DisType, m.NoDiscount,
       IF(m.NoDiscount = 1, 0, m.Discountno) AS Discountno, IF(m.NoDiscount = 1, 0, m.SaleDiscountamt) AS SaleDiscountamt,
       m.S_ID, m.COID, m.MarginType, m.MinQty, m.Status
FROM M_MaterialTR t
JOIN M_Material m ON m.M_ID = t.M_ID
LEFT JOIN M_Category c ON c.MC_ID = m.MC_ID
LEFT JOIN M_Brand b ON b.B_ID = m.B_ID
LEFT JOIN M_Design d ON d.D_ID = m.D_ID
LEFT JOIN M_Color co ON co.C_ID = m.C_ID
LEFT JOIN M_Unit u ON u.UID = m.UID
LEFT JOIN M_TaxHeader tx ON tx.THID = m.THID;
