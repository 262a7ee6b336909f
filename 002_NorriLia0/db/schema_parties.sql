-- Tables of the customer and supplier profiles (frmCustomerProfile, frmSupplierProfile, frmcustomer),
-- their ledger heads, and the customer points plan (frmCustomerPlan).
SET sql_mode = '';

-- Ledger heads (accounts): one per customer (HEAD_TYPE 'CU'), supplier ('SU'), staff ('ST') or other
-- account. HEAD_Code is the party's code (CU001, SU001), REF_ID its row in M_Customer/M_Supplier.
-- AMOUNT is the opening balance on ENTRY_DATE, DR_CR its side ('DR'/'CR').
CREATE TABLE IF NOT EXISTS M_Header (
    HEAD_ID INT AUTO_INCREMENT PRIMARY KEY,
    HEAD_Code VARCHAR(50) NULL,
    HEAD_NAME VARCHAR(150) NOT NULL,
    HEAD_TYPE VARCHAR(5) NOT NULL,
    HEAD_GROUP VARCHAR(50) NULL,
    AMOUNT DECIMAL(18,2) NOT NULL DEFAULT 0,
    DR_CR VARCHAR(2) NOT NULL DEFAULT 'DR',
    CreditLimite DECIMAL(18,2) NOT NULL DEFAULT 0,
    ENTRY_DATE DATE NULL,
    COID INT NOT NULL DEFAULT 1,
    REF_ID INT NULL,
    HEAD_Status VARCHAR(1) NOT NULL DEFAULT 'A',
    KEY IX_Header_Ref (HEAD_TYPE, REF_ID),
    KEY IX_Header_Code (HEAD_Code)
);

-- Customers; CU_Country/CU_State/Rt_ID refer to M_Country.C_ID, M_State.St_ID, M_Route.R_ID.
CREATE TABLE IF NOT EXISTS M_Customer (
    CU_ID INT AUTO_INCREMENT PRIMARY KEY,
    CU_Code VARCHAR(50) NOT NULL UNIQUE,
    CU_CustomerName VARCHAR(150) NOT NULL,
    CU_FatherName VARCHAR(150) NULL,
    CU_Country INT NULL,
    CU_State INT NULL,
    CU_phone VARCHAR(50) NULL,
    CU_MobileNo VARCHAR(50) NULL,
    CU_DateofJoin DATE NULL,
    CU_address TEXT NULL,
    CU_Status VARCHAR(1) NOT NULL DEFAULT 'A',
    CU_Note TEXT NULL,
    CU_Photo LONGBLOB NULL,
    CU_Gender VARCHAR(1) NULL,
    Rt_ID INT NULL,
    COName VARCHAR(150) NULL,
    COID INT NOT NULL DEFAULT 1,
    HEAD_ID INT NULL
);

-- Suppliers; S_Country/S_State refer to M_Country.C_ID and M_State.St_ID.
CREATE TABLE IF NOT EXISTS M_Supplier (
    S_ID INT AUTO_INCREMENT PRIMARY KEY,
    S_Code VARCHAR(50) NOT NULL UNIQUE,
    C_CompanyName VARCHAR(150) NOT NULL,
    S_SupplierName VARCHAR(150) NULL,
    S_Country INT NULL,
    S_State INT NULL,
    S_phone VARCHAR(50) NULL,
    S_MobileNo VARCHAR(50) NULL,
    S_DateofJoin DATE NULL,
    S_address TEXT NULL,
    S_Status VARCHAR(1) NOT NULL DEFAULT 'A',
    S_Note TEXT NULL,
    S_Photo LONGBLOB NULL,
    TINNo VARCHAR(50) NULL,
    COID INT NOT NULL DEFAULT 1,
    HEAD_ID INT NULL
);

-- The customer points plan (one row): Scheme 'PP' points or 'PE' percentage of the bill,
-- SchemeValue the points (or percentage) given, ScemePntAmt the bill amount one award is for,
-- SchStatus 'A' active / 'I' inactive.
CREATE TABLE IF NOT EXISTS M_CustomerScheme (
    SchemeID INT AUTO_INCREMENT PRIMARY KEY,
    Scheme VARCHAR(2) NOT NULL,
    SchemeValue DECIMAL(18,4) NOT NULL DEFAULT 0,
    ScemePntAmt DECIMAL(18,2) NOT NULL DEFAULT 0,
    SchStatus VARCHAR(1) NOT NULL DEFAULT 'A',
    UpdatedOn DATETIME NOT NULL
);
