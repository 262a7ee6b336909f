-- Stored procedures the programs call, one per name, parameters named as the callers pass them.
SET sql_mode = '';
DELIMITER //

-- 001 registerFrm.btnGenerateKey: registers this counter; a system registered again is updated.
DROP PROCEDURE IF EXISTS sp_counterinsert //
CREATE PROCEDURE sp_counterinsert(IN mode VARCHAR(5), IN CounterName VARCHAR(100), IN CounterSystemName VARCHAR(100),
    IN CounterActiveStatus INT, IN WebId INT, IN WebActiveId INT)
BEGIN
    IF mode = 'A' THEN
        INSERT INTO CounterRegister (CounterName, CounterSystemName, CounterActiveStatus, WebId, WebActiveId, UpdatedOn)
        VALUES (CounterName, CounterSystemName, IFNULL(CounterActiveStatus, 0), WebId, WebActiveId, NOW())
        ON DUPLICATE KEY UPDATE CounterName = VALUES(CounterName), CounterActiveStatus = VALUES(CounterActiveStatus),
            WebId = VALUES(WebId), WebActiveId = VALUES(WebActiveId), UpdatedOn = NOW();
    END IF;
END //

-- 002 MGeneral._checkCouterRegister: this machine's counter as 001 registered it.
DROP PROCEDURE IF EXISTS sp_counterselect //
CREATE PROCEDURE sp_counterselect(IN CounterSystemName VARCHAR(100))
BEGIN
    SELECT c.CounterName, c.CounterSystemName, c.CounterActiveStatus, c.WebId, c.WebActiveId
    FROM CounterRegister c WHERE c.CounterSystemName = CounterSystemName;
END //

-- 002 LoginScreen: the company and location list (lookup keyed by SNo).
DROP PROCEDURE IF EXISTS PosLoginLoad //
CREATE PROCEDURE PosLoginLoad()
BEGIN
    SELECT l.LID AS SNo, c.COID, l.LID, c.CompanyName, l.LocationName
    FROM M_Location l JOIN M_Company c ON c.COID = l.COID ORDER BY l.LID;
END //

-- 002 dbClass.LoginCheck: the staff row of a right user and password; a wrong one is refused.
DROP PROCEDURE IF EXISTS LoginCheck //
CREATE PROCEDURE LoginCheck(IN St_UserID VARCHAR(50), IN St_Password VARCHAR(100), IN Loginstatus INT, IN Sys_Name VARCHAR(100))
BEGIN
    IF NOT EXISTS (SELECT 1 FROM M_Staff s WHERE s.St_Active = 1 AND s.St_Password = St_Password
                   AND (s.St_UserID = St_UserID OR St_UserID = '0')) THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Invalid User ID or Password';
    END IF;
    SELECT s.St_ID, s.St_StaffName, s.St_UserID FROM M_Staff s
    WHERE s.St_Active = 1 AND s.St_Password = St_Password AND (s.St_UserID = St_UserID OR St_UserID = '0')
    ORDER BY s.St_ID LIMIT 1;
END //

DELIMITER ;
