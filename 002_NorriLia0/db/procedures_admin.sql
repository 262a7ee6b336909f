-- Procedures of the start and administration jobs.
SET sql_mode = '';
DELIMITER //

-- 002 MDIForm backstage: locations (T0) and companies (T1).
DROP PROCEDURE IF EXISTS LoadBackStage //
CREATE PROCEDURE LoadBackStage()
BEGIN
    SELECT l.LID, l.LocationName, l.LocationType FROM M_Location l ORDER BY l.LID;
    SELECT c.COID, c.CompanyName FROM M_Company c ORDER BY c.COID;
END //

-- 002 MDIForm backstage "change password": the staff member's password.
DROP PROCEDURE IF EXISTS GetStaffPWD //
CREATE PROCEDURE GetStaffPWD(IN St_ID INT)
BEGIN
    SELECT s.St_Password FROM M_Staff s WHERE s.St_ID = St_ID;
END //

-- 002 frmPasswordChg: stores the new password.
DROP PROCEDURE IF EXISTS UpdateStaffPWD //
CREATE PROCEDURE UpdateStaffPWD(IN St_ID INT, IN St_Password VARCHAR(100))
BEGIN
    UPDATE M_Staff s SET s.St_Password = St_Password WHERE s.St_ID = St_ID;
END //

-- 002 backup (MDIForm): MariaDB has no BACKUP DATABASE, so every table of this database is
-- copied into a new database named <database>_bak_<time>, recorded in BackupHistory.
DROP PROCEDURE IF EXISTS sp_BackupDatabases //
CREATE PROCEDURE sp_BackupDatabases(IN databaseName VARCHAR(100), IN backupType VARCHAR(5), IN backupLocation VARCHAR(500))
BEGIN
    DECLARE done INT DEFAULT 0;
    DECLARE tbl VARCHAR(200);
    DECLARE target VARCHAR(200) DEFAULT CONCAT(DATABASE(), '_bak_', DATE_FORMAT(NOW(6), '%Y%m%d%H%i%s%f'));
    DECLARE cur CURSOR FOR SELECT TABLE_NAME FROM information_schema.TABLES
        WHERE TABLE_SCHEMA = DATABASE() AND TABLE_TYPE = 'BASE TABLE';
    DECLARE CONTINUE HANDLER FOR NOT FOUND SET done = 1;
    SET @sql = CONCAT('CREATE DATABASE `', target, '`');
    PREPARE st FROM @sql; EXECUTE st; DEALLOCATE PREPARE st;
    OPEN cur;
    copy_loop: LOOP
        FETCH cur INTO tbl;
        IF done THEN LEAVE copy_loop; END IF;
        SET @sql = CONCAT('CREATE TABLE `', target, '`.`', tbl, '` AS SELECT * FROM `', DATABASE(), '`.`', tbl, '`');
        PREPARE st FROM @sql; EXECUTE st; DEALLOCATE PREPARE st;
    END LOOP;
    CLOSE cur;
    INSERT INTO BackupHistory (BackupName, BackupType, BackupLocation, BackupDate)
    VALUES (target, IFNULL(backupType, 'F'), backupLocation, NOW());
END //

-- 002 shift close: mode "Chk" closes the open shift (from the last close until now) and returns
-- it; another mode returns shift shiftno again. T0 is the shift that ShiftPrint lays out, with the
-- number and total of the bills saved in it.
DROP PROCEDURE IF EXISTS sp_dayclose //
CREATE PROCEDURE sp_dayclose(IN mode VARCHAR(5), IN shiftno INT)
BEGIN
    DECLARE opened DATETIME;
    IF mode = 'Chk' THEN
        SELECT IFNULL(MAX(d.CloseDate), CURDATE()) INTO opened FROM DayClose d;
        INSERT INTO DayClose (OpenDate, CloseDate, CounterName) VALUES (opened, NOW(), NULL);
        SET shiftno = LAST_INSERT_ID();
    END IF;
    SELECT d.ShiftNo, d.OpenDate, d.CloseDate,
           (SELECT COUNT(*) FROM SalesMaster m WHERE m.Sal_Status = 'A' AND m.Sal_CreatedOn >= d.OpenDate AND m.Sal_CreatedOn < d.CloseDate) AS BillCount,
           (SELECT IFNULL(SUM(m.Sal_NetAmt), 0) FROM SalesMaster m WHERE m.Sal_Status = 'A' AND m.Sal_CreatedOn >= d.OpenDate AND m.Sal_CreatedOn < d.CloseDate) AS SalesTotal
    FROM DayClose d WHERE d.ShiftNo = shiftno;
END //

DELIMITER ;
