-- Tables of the country, state, route, location and company masters (frmCountry, frmState,
-- frmRoute, LocationMaster, frmCompanyprofile).
SET sql_mode = '';

CREATE TABLE IF NOT EXISTS M_Country (
    C_ID INT AUTO_INCREMENT PRIMARY KEY,
    C_Countryname VARCHAR(100) NOT NULL,
    C_ShortName VARCHAR(20) NULL,
    C_status VARCHAR(1) NOT NULL DEFAULT 'A'
);

CREATE TABLE IF NOT EXISTS M_State (
    St_ID INT AUTO_INCREMENT PRIMARY KEY,
    St_Statename VARCHAR(100) NOT NULL,
    St_ShortName VARCHAR(20) NULL,
    St_status VARCHAR(1) NOT NULL DEFAULT 'A'
);

CREATE TABLE IF NOT EXISTS M_Route (
    R_ID INT AUTO_INCREMENT PRIMARY KEY,
    R_Routename VARCHAR(100) NOT NULL,
    R_ShortName VARCHAR(20) NULL,
    R_status VARCHAR(1) NOT NULL DEFAULT 'A'
);

-- What LocationMaster saves beside the name: code, type (SH shop / ST store), status (A/I), address.
ALTER TABLE M_Location ADD COLUMN IF NOT EXISTS LocationCode VARCHAR(50) NULL;
ALTER TABLE M_Location ADD COLUMN IF NOT EXISTS LocationType VARCHAR(10) NOT NULL DEFAULT 'SH';
ALTER TABLE M_Location ADD COLUMN IF NOT EXISTS LocationStatus VARCHAR(1) NOT NULL DEFAULT 'A';
ALTER TABLE M_Location ADD COLUMN IF NOT EXISTS LocationAddress TEXT NULL;

-- What frmCompanyprofile saves beside the name: code, status (A/I), address.
ALTER TABLE M_Company ADD COLUMN IF NOT EXISTS CompanyCode VARCHAR(50) NULL;
ALTER TABLE M_Company ADD COLUMN IF NOT EXISTS CompanyStatus VARCHAR(1) NOT NULL DEFAULT 'A';
ALTER TABLE M_Company ADD COLUMN IF NOT EXISTS CompanyAddress TEXT NULL;
