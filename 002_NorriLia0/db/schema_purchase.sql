-- Tables of the purchase and stock jobs: purchase entry (frmGRN2, frmGRN3), purchase return,
-- stock transfer (frmStockTransfer) and physical stock (frmPhysicalStock2). The stock they move is
-- M_Stock (schema_materials.sql); suppliers are M_Supplier (schema_parties.sql); the other
-- expenses of a purchase are ledger heads (M_Header, HEAD_TYPE 'EX').
SET sql_mode = '';

-- A purchase (GRN, PM_Type 'P') or a purchase return ('R'). GRNNo is the number GetBillNoFormate
-- gave ('GRN'). TotAmount is the net the screen computed; GivenTotal the supplier's bill amount
-- typed in the GRN entry; Basicamt, Disper (a fraction, the screens show it as a percent) and
-- Disamt the bill's total and discount. SchDis/Dis: the scheme and trade discount typed as an
-- amount (1) or a percent (0); SchUnity/DisUnity: per unit (1) or for the line (0); AfterTaxSch/
-- AfterTaxDis: that discount comes off the taxed rate (1). ACType is the screen's account type
-- (Ctrl+NumPad2); PO_ID the purchase order or PDA batch it was taken from (-1/0: none).
CREATE TABLE IF NOT EXISTS PurchaseMaster (
    PM_ID INT AUTO_INCREMENT PRIMARY KEY,
    PM_Type VARCHAR(1) NOT NULL DEFAULT 'P',
    GRNNo VARCHAR(50) NOT NULL,
    GRNDate DATE NULL,
    BillNo VARCHAR(50) NULL,
    PurchaseDate DATE NULL,
    S_ID INT NULL,
    COID INT NOT NULL DEFAULT 1,
    LID INT NOT NULL DEFAULT 1,
    TotAmount DECIMAL(18,2) NOT NULL DEFAULT 0,
    GivenTotal DECIMAL(18,2) NOT NULL DEFAULT 0,
    Basicamt DECIMAL(18,2) NOT NULL DEFAULT 0,
    Disper DECIMAL(18,4) NOT NULL DEFAULT 0,
    Disamt DECIMAL(18,2) NOT NULL DEFAULT 0,
    CForm INT NOT NULL DEFAULT 0,
    SchDis INT NOT NULL DEFAULT 0,
    SchUnity INT NOT NULL DEFAULT 0,
    Dis INT NOT NULL DEFAULT 0,
    DisUnity INT NOT NULL DEFAULT 0,
    AfterTaxDis INT NOT NULL DEFAULT 0,
    AfterTaxSch INT NOT NULL DEFAULT 0,
    ACType INT NOT NULL DEFAULT 0,
    PO_ID INT NOT NULL DEFAULT 0,
    AccountName VARCHAR(150) NULL,
    ShiftNo INT NOT NULL DEFAULT 0,
    DayNo INT NOT NULL DEFAULT 0,
    MachineID INT NOT NULL DEFAULT 0,
    USID INT NULL,
    CreatedOn DATETIME NOT NULL,
    ModifiedOn DATETIME NULL,
    UNIQUE KEY UQ_Purchase_GRNNo (COID, GRNNo),
    KEY IX_Purchase_Date (GRNDate),
    KEY IX_Purchase_Supplier (S_ID)
);

-- A purchase's lines. Quantity is as the screen sent it (frmGRN3 keys a return as a negative
-- quantity, frmGRN2 as a negative rate); the stock moved is |Quantity| + FreeQty at LID, up for a
-- purchase and down for a return. PRate is the rate before discount and tax, NetRate after them,
-- TotalPurchase the line's net, CostPrice the net spread over paid and free units. PDis/SchDis are
-- the trade and scheme discount as typed (see the master's Dis/SchDis); DiscAmt, PurchaseAmt,
-- GrossAmt, TaxAmt, SalesRate, WholesaleRate and Margin are what frmGRN2 keeps per line.
CREATE TABLE IF NOT EXISTS PurchaseEntry (
    PE_ID INT AUTO_INCREMENT PRIMARY KEY,
    PM_ID INT NOT NULL,
    M_TRID INT NOT NULL,
    LID INT NOT NULL,
    Quantity DECIMAL(18,3) NOT NULL DEFAULT 0,
    FreeQty DECIMAL(18,3) NOT NULL DEFAULT 0,
    PRate DECIMAL(18,4) NOT NULL DEFAULT 0,
    PurchaseAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    PDis DECIMAL(18,4) NOT NULL DEFAULT 0,
    DiscAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    SchDis DECIMAL(18,4) NOT NULL DEFAULT 0,
    THID INT NULL,
    PTaxpec DECIMAL(18,2) NOT NULL DEFAULT 0,
    TaxType INT NOT NULL DEFAULT 0,
    TaxAmt DECIMAL(18,4) NOT NULL DEFAULT 0,
    GrossAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    NetRate DECIMAL(18,4) NOT NULL DEFAULT 0,
    TotalPurchase DECIMAL(18,2) NOT NULL DEFAULT 0,
    CostPrice DECIMAL(18,4) NOT NULL DEFAULT 0,
    SalesRate DECIMAL(18,2) NOT NULL DEFAULT 0,
    WholesaleRate DECIMAL(18,2) NOT NULL DEFAULT 0,
    Margin DECIMAL(18,2) NOT NULL DEFAULT 0,
    Dozamt VARCHAR(50) NOT NULL DEFAULT '0.00/0.00',
    Status VARCHAR(5) NOT NULL DEFAULT 'H',
    MachineID INT NOT NULL DEFAULT 0,
    KEY IX_PurchaseEntry_PM (PM_ID),
    KEY IX_PurchaseEntry_Material (M_TRID)
);

-- Other expenses of a purchase (freight, ...): Header is the expense head (M_Header.HEAD_ID).
CREATE TABLE IF NOT EXISTS PurchaseOtherExp (
    PO_ExpID INT AUTO_INCREMENT PRIMARY KEY,
    PM_ID INT NOT NULL,
    Header INT NOT NULL,
    Amt DECIMAL(18,2) NOT NULL DEFAULT 0,
    KEY IX_PurchaseOtherExp_PM (PM_ID)
);

-- How a purchase was paid: PMO_ID 1 cash, 2 credit (the supplier's account, AccountName).
CREATE TABLE IF NOT EXISTS PurchasePaymode (
    PP_ID INT AUTO_INCREMENT PRIMARY KEY,
    PM_ID INT NOT NULL,
    PMO_ID INT NOT NULL,
    Amount DECIMAL(18,2) NOT NULL DEFAULT 0,
    AccountName VARCHAR(150) NULL,
    KEY IX_PurchasePaymode_PM (PM_ID)
);

-- Purchase orders a GRN can be taken from (frmGRN3 "Open PO", GRNSelect_PO): the supplier and
-- the ordered lines.
CREATE TABLE IF NOT EXISTS PurchaseOrder (
    PO_ID INT AUTO_INCREMENT PRIMARY KEY,
    PONo VARCHAR(50) NULL,
    PODate DATE NULL,
    S_ID INT NOT NULL,
    COID INT NOT NULL DEFAULT 1
);

CREATE TABLE IF NOT EXISTS PurchaseOrderDetail (
    POD_ID INT AUTO_INCREMENT PRIMARY KEY,
    PO_ID INT NOT NULL,
    M_TRID INT NOT NULL,
    Quantity DECIMAL(18,3) NOT NULL DEFAULT 0,
    FreeQty DECIMAL(18,3) NOT NULL DEFAULT 0,
    PRate DECIMAL(18,4) NOT NULL DEFAULT 0,
    THID INT NULL,
    KEY IX_PurchaseOrderDetail_PO (PO_ID)
);

-- Goods counted on a hand-held terminal (PDA) for a GRN (frmGRN3 "Open PDA", PDAGRNMasterSelect):
-- one batch per PDAID at a location, with the supplier.
CREATE TABLE IF NOT EXISTS PDAGRN (
    PDAID INT AUTO_INCREMENT PRIMARY KEY,
    LID INT NOT NULL,
    S_ID INT NOT NULL,
    ScanDate DATETIME NULL
);

CREATE TABLE IF NOT EXISTS PDAGRNDetail (
    PDAD_ID INT AUTO_INCREMENT PRIMARY KEY,
    PDAID INT NOT NULL,
    M_TRID INT NOT NULL,
    Quantity DECIMAL(18,3) NOT NULL DEFAULT 0,
    KEY IX_PDAGRNDetail_PDA (PDAID)
);

-- A stock transfer between two locations of a company, and the quantities moved.
CREATE TABLE IF NOT EXISTS StockTransfer (
    ST_ID INT AUTO_INCREMENT PRIMARY KEY,
    LIDFrm INT NOT NULL,
    LIDTo INT NOT NULL,
    COID INT NOT NULL DEFAULT 1,
    TransferDate DATETIME NOT NULL
);

CREATE TABLE IF NOT EXISTS StockTransferDetail (
    STD_ID INT AUTO_INCREMENT PRIMARY KEY,
    ST_ID INT NOT NULL,
    M_TRID INT NOT NULL,
    Qty DECIMAL(18,3) NOT NULL DEFAULT 0,
    KEY IX_StockTransferDetail_ST (ST_ID)
);

-- A physical stock count: the stock a material had at a location and what was counted (and set).
CREATE TABLE IF NOT EXISTS PhysicalStock (
    PS_ID INT AUTO_INCREMENT PRIMARY KEY,
    M_TRID INT NOT NULL,
    LID INT NOT NULL,
    COID INT NOT NULL DEFAULT 1,
    OldQty DECIMAL(18,3) NOT NULL DEFAULT 0,
    CountedQty DECIMAL(18,3) NOT NULL DEFAULT 0,
    CountDate DATETIME NOT NULL,
    KEY IX_PhysicalStock_Material (M_TRID, LID)
);
