-- Tables of the point-of-sale jobs (Sale: bills, payment, hold/return, printing, counter close,
-- customer points and SMS). Stock is M_Stock (schema_materials.sql), customers and ledger heads
-- M_Customer/M_Header (schema_parties.sql).
SET sql_mode = '';

-- Pay modes the payment window lists (Paymode_AC). PType is what the code tests: 'cash', 'card',
-- 'credi' (credit sale to a customer) or 'point' (paid from the customer's points). PMO_ID 1 is
-- cash: a bill saved without the payment window is recorded against it.
CREATE TABLE IF NOT EXISTS M_Paymode (
    PMO_ID INT AUTO_INCREMENT PRIMARY KEY,
    PaymodeType VARCHAR(50) NOT NULL UNIQUE,
    PType VARCHAR(10) NOT NULL,
    PMO_Status VARCHAR(1) NOT NULL DEFAULT 'A'
);

-- A bill. Sal_Type 'SS' sale, 'SR' a bill carrying returned goods (ReturnBillNo the bill they were
-- sold on). H_Code is the customer's ledger code ('CU000' walk-in), Paymodetxt the pay modes used
-- ("Cash, Card"), Sal_SYS the counter (machine) that billed it. Sal_Status 'A' active.
CREATE TABLE IF NOT EXISTS SalesMaster (
    Sal_ID INT AUTO_INCREMENT PRIMARY KEY,
    Sal_BillNo VARCHAR(50) NOT NULL,
    Sa_NoItem INT NOT NULL DEFAULT 0,
    Sal_Qty DECIMAL(18,3) NOT NULL DEFAULT 0,
    Sal_TotAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    Sal_DisPer DECIMAL(18,2) NOT NULL DEFAULT 0,
    Sal_DisAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    Sal_NetAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    GrossAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    ItemDiscountamt DECIMAL(18,2) NOT NULL DEFAULT 0,
    ItemDiscountPer DECIMAL(18,2) NOT NULL DEFAULT 0,
    Taxamountinclu DECIMAL(18,2) NOT NULL DEFAULT 0,
    Taxamountexclu DECIMAL(18,2) NOT NULL DEFAULT 0,
    H_Code VARCHAR(50) NOT NULL DEFAULT 'CU000',
    Sal_UserID INT NULL,
    Sal_Date DATETIME NOT NULL,
    Sal_LID INT NOT NULL DEFAULT 1,
    COID INT NOT NULL DEFAULT 1,
    Sal_Type VARCHAR(2) NOT NULL DEFAULT 'SS',
    ReturnAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    ReturnBillNo VARCHAR(50) NULL,
    Paymodetxt VARCHAR(200) NOT NULL DEFAULT '',
    BankID VARCHAR(50) NULL,
    Sal_SYS VARCHAR(100) NULL,
    Sal_GivenAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    Sal_BalanceAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    Language INT NOT NULL DEFAULT 0,
    HomeDelivery INT NOT NULL DEFAULT 0,
    SplitBillStatus INT NOT NULL DEFAULT 0,
    Actype INT NOT NULL DEFAULT 1,
    Remarks VARCHAR(500) NOT NULL DEFAULT '',
    Trno INT NOT NULL DEFAULT 0,
    Sal_Status VARCHAR(1) NOT NULL DEFAULT 'A',
    Sal_CreatedOn DATETIME NOT NULL,
    Sal_ModifiedDate DATETIME NULL,
    UNIQUE KEY UQ_SalesMaster_BillNo (Sal_BillNo, COID),
    KEY IX_SalesMaster_Date (Sal_Date),
    KEY IX_SalesMaster_Customer (H_Code)
);

-- The lines of a bill, as the POS sends them: SalesRate is the unit price charged (after the line
-- discount, with exclusive tax), Rate the price before them, STaxAmt the tax percentage, STaxID
-- the tax, TotalDisValue/TotalTaxValue the line's discount and tax. A negative quantity is a
-- returned item. CostPrice is the purchase rate when sold.
CREATE TABLE IF NOT EXISTS SalesItems (
    Salit_ID INT AUTO_INCREMENT PRIMARY KEY,
    Sal_ID INT NOT NULL,
    M_TRID INT NOT NULL,
    MaterialName VARCHAR(150) NOT NULL DEFAULT '',
    Quantity DECIMAL(18,3) NOT NULL DEFAULT 0,
    MRP DECIMAL(18,2) NOT NULL DEFAULT 0,
    SalesRate DECIMAL(18,2) NOT NULL DEFAULT 0,
    Rate DECIMAL(18,2) NOT NULL DEFAULT 0,
    TotalDisValue DECIMAL(18,2) NOT NULL DEFAULT 0,
    DiscPer DECIMAL(18,2) NOT NULL DEFAULT 0,
    STaxAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    STaxID INT NULL,
    TaxType INT NOT NULL DEFAULT 0,
    TotalTaxValue DECIMAL(18,2) NOT NULL DEFAULT 0,
    TotalSales DECIMAL(18,2) NOT NULL DEFAULT 0,
    Sal_Status VARCHAR(5) NOT NULL DEFAULT 'AP',
    SalesManID INT NULL,
    CostPrice DECIMAL(18,2) NOT NULL DEFAULT 0,
    Rno INT NOT NULL DEFAULT 0,
    KEY IX_SalesItems_Sal (Sal_ID)
);

-- How a bill was paid: one row per pay mode with an amount.
CREATE TABLE IF NOT EXISTS SalesPayment (
    SP_ID INT AUTO_INCREMENT PRIMARY KEY,
    Sal_ID INT NOT NULL,
    PMO_ID INT NOT NULL,
    Amount DECIMAL(18,2) NOT NULL DEFAULT 0,
    KEY IX_SalesPayment_Sal (Sal_ID)
);

-- Free items given on a bill (GetM_TRID the item bought, M_TRID the one given, FLIS the offer).
CREATE TABLE IF NOT EXISTS SalesFree (
    SF_ID INT AUTO_INCREMENT PRIMARY KEY,
    Sal_ID INT NOT NULL,
    GetM_TRID INT NOT NULL,
    FLIS INT NOT NULL DEFAULT 0,
    Qty DECIMAL(18,3) NOT NULL DEFAULT 0,
    M_TRID INT NOT NULL,
    KEY IX_SalesFree_Sal (Sal_ID)
);

-- Lines deleted from a bill on the POS (sp_itemdelete_save), for the audit.
CREATE TABLE IF NOT EXISTS ItemDeleteLog (
    PSDL_ID INT AUTO_INCREMENT PRIMARY KEY,
    BillNo VARCHAR(50) NULL,
    M_TRID INT NULL,
    Description VARCHAR(150) NULL,
    NetAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    Reason VARCHAR(200) NULL,
    PCName VARCHAR(100) NULL,
    ShiftNo INT NOT NULL DEFAULT 0,
    DayNo INT NOT NULL DEFAULT 0,
    COID INT NULL,
    LID INT NULL,
    UserID INT NULL,
    DeletedOn DATETIME NOT NULL
);

-- Customer points: each bill of a customer earns Points by the points plan (M_CustomerScheme);
-- PointsUsed is what the bill paid with the 'point' pay mode. The balance is earned less used.
CREATE TABLE IF NOT EXISTS CustomerPoint (
    CP_ID INT AUTO_INCREMENT PRIMARY KEY,
    CU_Code VARCHAR(50) NOT NULL,
    Sal_ID INT NOT NULL,
    Sal_BillNo VARCHAR(50) NOT NULL,
    Points DECIMAL(18,2) NOT NULL DEFAULT 0,
    PointsUsed DECIMAL(18,2) NOT NULL DEFAULT 0,
    COID INT NOT NULL DEFAULT 1,
    EntryDate DATETIME NOT NULL,
    UNIQUE KEY UQ_CustomerPoint_Bill (Sal_ID),
    KEY IX_CustomerPoint_Customer (CU_Code)
);

-- The counter (till) of a machine: opened with its cash by denomination, closed with the cash
-- counted. Status 'O' open, 'C' closed.
CREATE TABLE IF NOT EXISTS M_Counter (
    CountID INT AUTO_INCREMENT PRIMARY KEY,
    CounterName VARCHAR(100) NOT NULL,
    LID INT NOT NULL DEFAULT 1,
    COID INT NOT NULL DEFAULT 1,
    OSt_ID INT NULL,
    OpeningAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    OpeningDate DATETIME NOT NULL,
    CSt_ID INT NULL,
    ClosingAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    ClosingDate DATETIME NULL,
    TotBillAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    ReturnAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    TotalAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    BillCount INT NOT NULL DEFAULT 0,
    Status VARCHAR(1) NOT NULL DEFAULT 'O',
    KEY IX_Counter_Name (CounterName, Status)
);

-- The cash of a counter by denomination: count and total when opened and when closed.
CREATE TABLE IF NOT EXISTS CounterDetails (
    DenID INT AUTO_INCREMENT PRIMARY KEY,
    CountID INT NOT NULL,
    OpeningRupees DECIMAL(18,2) NOT NULL DEFAULT 0,
    OpeningRCount INT NOT NULL DEFAULT 0,
    OTotal DECIMAL(18,2) NOT NULL DEFAULT 0,
    ClosingRupees DECIMAL(18,2) NOT NULL DEFAULT 0,
    ClosingCount INT NOT NULL DEFAULT 0,
    CTotal DECIMAL(18,2) NOT NULL DEFAULT 0,
    KEY IX_CounterDetails_Count (CountID)
);

-- The SMS gateway clsSMSCode sends to (first row): SMSURL is joined straight before
-- "username=...", so it ends with "?" or "&".
CREATE TABLE IF NOT EXISTS SMSSettings (
    SMS_ID INT AUTO_INCREMENT PRIMARY KEY,
    SMSURL VARCHAR(300) NOT NULL,
    SMSUserName VARCHAR(100) NOT NULL DEFAULT '',
    SMSSecCode VARCHAR(100) NOT NULL DEFAULT '',
    SenderID VARCHAR(50) NOT NULL DEFAULT '',
    SMSMessage VARCHAR(500) NOT NULL DEFAULT ''
);
