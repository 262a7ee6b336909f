-- Tables of the accounts jobs: ledger vouchers (frmLedgerEntry payment/receipt/journal, the
-- receipts of frmPaymentReceipt and frmcollectionpayment), their lines and the bills they settle.
-- The accounts (ledger heads) are M_Header (schema_parties.sql); credit sales bills are the POS
-- sales tables (schema_pos.sql), read by the procedures, never copied.
SET sql_mode = '';

-- One voucher. JModeStatus 0 payment, 1 receipt, 2 journal. Status 'LE' ledger entry screen,
-- 'RP' a customer receipt (frmPaymentReceipt, frmcollectionpayment). HEAD_ID is the voucher's own
-- account: the cash or bank paid from / received into (for a journal, the header chosen).
-- ModeType CA cash, CH cheque, RF transfer, CC card; cheque details only for a non-cash receipt.
CREATE TABLE IF NOT EXISTS JOUR_VOUCHER (
    RefId INT AUTO_INCREMENT PRIMARY KEY,
    ENTRY_DATE DATE NOT NULL,
    HEAD_ID INT NULL,
    JModeStatus INT NOT NULL DEFAULT 0,
    Status VARCHAR(5) NOT NULL DEFAULT 'LE',
    ModeType VARCHAR(5) NULL,
    ChequeNo VARCHAR(50) NULL,
    ChequeDate DATE NULL,
    BankID INT NULL,
    Sal_BillNo VARCHAR(50) NULL,
    BillAmount DECIMAL(18,2) NULL,
    POSCounter VARCHAR(100) NULL,
    Remarks VARCHAR(500) NULL,
    COID INT NOT NULL DEFAULT 1,
    USERName VARCHAR(50) NULL,
    CreatedOn DATETIME NOT NULL,
    Modified_DATE DATETIME NULL,
    KEY IX_Voucher_Date (ENTRY_DATE)
);

-- The voucher's lines, one side each (DR or CR). A payment or receipt row of the screen is a pair:
-- the particular's line and the line of the voucher's account that balances it (Contra_J_ID is
-- the particular's J_ID). A journal row is one line.
CREATE TABLE IF NOT EXISTS JOUR_ENTRY (
    J_ID INT AUTO_INCREMENT PRIMARY KEY,
    RefId INT NOT NULL,
    ENTRY_DATE DATE NOT NULL,
    HEAD_ID INT NOT NULL,
    DESCRIP VARCHAR(500) NULL,
    Narration VARCHAR(500) NULL,
    DR DECIMAL(18,2) NOT NULL DEFAULT 0,
    CR DECIMAL(18,2) NOT NULL DEFAULT 0,
    Contra_J_ID INT NULL,
    COID INT NOT NULL DEFAULT 1,
    KEY IX_Jour_Ref (RefId),
    KEY IX_Jour_Head (HEAD_ID),
    KEY IX_Jour_Contra (Contra_J_ID)
);

-- What a voucher line settles. AdjID is the reference kind of the ledger screen (0 Advance,
-- 1 Agst Ref, 2 New Ref, 3 On Account); Billtype the bill's kind (0 purchase, 1 sales, 2 journal);
-- BillID the bill's row (a sales bill's Sal_ID). A bill's balance is its credit amount less the
-- adjustments against it.
CREATE TABLE IF NOT EXISTS JOUR_ADJ (
    AdjRowID INT AUTO_INCREMENT PRIMARY KEY,
    RefId INT NOT NULL,
    J_ID INT NULL,
    AdjID INT NOT NULL DEFAULT 1,
    BillNo VARCHAR(50) NULL,
    BillID INT NULL,
    Billtype INT NOT NULL DEFAULT 1,
    Amt DECIMAL(18,2) NOT NULL DEFAULT 0,
    KEY IX_Adj_Ref (RefId),
    KEY IX_Adj_Bill (Billtype, BillID)
);
