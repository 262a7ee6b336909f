-- Tables of the shop database (MariaDB), loaded by start.sh before the procedures and the seed.
SET sql_mode = '';

-- Counters registered on this branch (001's "Generate File", read again by 002's counter check).
CREATE TABLE IF NOT EXISTS CounterRegister (
    CR_ID INT AUTO_INCREMENT PRIMARY KEY,
    CounterName VARCHAR(100) NOT NULL,
    CounterSystemName VARCHAR(100) NOT NULL UNIQUE,
    CounterActiveStatus INT NOT NULL DEFAULT 0,
    WebId INT NULL,
    WebActiveId INT NULL,
    UpdatedOn DATETIME NOT NULL
);

CREATE TABLE IF NOT EXISTS M_Company (
    COID INT AUTO_INCREMENT PRIMARY KEY,
    CompanyName VARCHAR(150) NOT NULL
);

CREATE TABLE IF NOT EXISTS M_Location (
    LID INT AUTO_INCREMENT PRIMARY KEY,
    COID INT NOT NULL,
    LocationName VARCHAR(150) NOT NULL
);

CREATE TABLE IF NOT EXISTS M_Staff (
    St_ID INT AUTO_INCREMENT PRIMARY KEY,
    St_StaffName VARCHAR(150) NOT NULL,
    St_UserID VARCHAR(50) NOT NULL UNIQUE,
    St_Password VARCHAR(100) NOT NULL,
    St_Active TINYINT(1) NOT NULL DEFAULT 1
);

-- Menus a staff member can be granted (the main window's items and the POS rights).
CREATE TABLE IF NOT EXISTS M_Menu (
    RID INT AUTO_INCREMENT PRIMARY KEY,
    MenuName VARCHAR(100) NOT NULL UNIQUE,
    Category VARCHAR(50) NOT NULL
);

CREATE TABLE IF NOT EXISTS StaffRights (
    St_ID INT NOT NULL,
    RID INT NOT NULL,
    MenuRights TINYINT NOT NULL DEFAULT 0,
    PRIMARY KEY (St_ID, RID)
);
