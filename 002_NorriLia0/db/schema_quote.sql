-- Tables of the sales order / quotation job (SalesOrder, Sale's "Sales Order" item). A quotation
-- is kept apart from the bills, shaped like SalesMaster/SalesItems/SalesFree (schema_pos.sql):
-- it moves no stock and earns no points. Sal_Status 'A' open, 'C' taken into a bill (released by
-- sp_Update_BillQuote), after which it is no longer offered.
SET sql_mode = '';

CREATE TABLE IF NOT EXISTS SalesQuoteMaster (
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
    Sal_Type VARCHAR(2) NOT NULL DEFAULT 'SQ',
    ReturnAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    ReturnBillNo VARCHAR(50) NULL,
    Paymodetxt VARCHAR(200) NOT NULL DEFAULT '',
    PaymodeAmounts VARCHAR(500) NOT NULL DEFAULT '',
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
    UNIQUE KEY UQ_SalesQuoteMaster_BillNo (Sal_BillNo, COID),
    KEY IX_SalesQuoteMaster_Date (Sal_Date)
);

-- The lines of a quotation, as the SalesOrder screen sends them (see SalesItems).
CREATE TABLE IF NOT EXISTS SalesQuoteItems (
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
    KEY IX_SalesQuoteItems_Sal (Sal_ID)
);

-- Free items offered on a quotation (see SalesFree).
CREATE TABLE IF NOT EXISTS SalesQuoteFree (
    SF_ID INT AUTO_INCREMENT PRIMARY KEY,
    Sal_ID INT NOT NULL,
    GetM_TRID INT NOT NULL,
    FLIS INT NOT NULL DEFAULT 0,
    Qty DECIMAL(18,3) NOT NULL DEFAULT 0,
    M_TRID INT NOT NULL,
    KEY IX_SalesQuoteFree_Sal (Sal_ID)
);
