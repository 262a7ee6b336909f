-- Tables of the start and administration jobs (backstage, backup).
SET sql_mode = '';

ALTER TABLE M_Location ADD COLUMN IF NOT EXISTS LocationType VARCHAR(10) NOT NULL DEFAULT 'SH';

-- Each backup sp_BackupDatabases made: a copy of the database under BackupName.
CREATE TABLE IF NOT EXISTS BackupHistory (
    BK_ID INT AUTO_INCREMENT PRIMARY KEY,
    BackupName VARCHAR(100) NOT NULL,
    BackupType VARCHAR(5) NOT NULL,
    BackupLocation VARCHAR(500) NULL,
    BackupDate DATETIME NOT NULL
);

-- Shifts closed by the shift/day close (MDIForm "Shift Close").
CREATE TABLE IF NOT EXISTS DayClose (
    ShiftNo INT AUTO_INCREMENT PRIMARY KEY,
    OpenDate DATETIME NOT NULL,
    CloseDate DATETIME NOT NULL,
    CounterName VARCHAR(100) NULL
);
