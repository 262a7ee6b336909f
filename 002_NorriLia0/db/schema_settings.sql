-- Tables of the settings jobs (bill number settings; the POS settings' banks are the ledger heads
-- of M_Header, schema_parties.sql).
SET sql_mode = '';

-- Bill number formats, one row per header (SALES, SQuote, GRN, PO, MAT, ...) and location
-- (LID and COID 0: every location without a row of its own). The number text is Alpa, Year and
-- BillNumber padded to 4 digits; for MAT, Year holds the pad (its length is the width) and is not
-- shown. BillNumber is the next number to give: GetBillNoFormate shows it, BillNo_Advance moves it
-- on once a bill with it is saved.
CREATE TABLE IF NOT EXISTS BillNoSetting (
    BS_ID INT AUTO_INCREMENT PRIMARY KEY,
    Header VARCHAR(20) NOT NULL,
    LID INT NOT NULL DEFAULT 0,
    COID INT NOT NULL DEFAULT 0,
    Alpa VARCHAR(20) NOT NULL DEFAULT '',
    Year VARCHAR(20) NOT NULL DEFAULT '',
    BillNumber INT NOT NULL DEFAULT 1,
    UNIQUE KEY UQ_BillNoSetting (Header, LID, COID)
);
