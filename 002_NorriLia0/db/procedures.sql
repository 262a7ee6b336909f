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

-- 002 frmUserRights: the menus (T0) and the staff to grant them to (T1, the lookup's ID, Code and
-- Staff Name; the code is the login).
DROP PROCEDURE IF EXISTS MenuRights_select //
CREATE PROCEDURE MenuRights_select()
BEGIN
    SELECT m.RID, m.MenuName, m.Category FROM M_Menu m ORDER BY m.Category, m.RID;
    SELECT s.St_ID, s.St_UserID AS St_Code, s.St_StaffName FROM M_Staff s WHERE s.St_Active = 1 ORDER BY s.St_StaffName;
END //

-- 002 frmUserRights: every menu with this staff member's right (1 granted, 0 not), for the grid
-- (RST_ID, MenuName, MenuRights, grouped by MenuCat); no rows when no staff member is chosen.
DROP PROCEDURE IF EXISTS UserRightsList_select //
CREATE PROCEDURE UserRightsList_select(IN St_ID INT)
BEGIN
    SELECT m.RID, m.RID AS RST_ID, m.MenuName, m.Category AS MenuCat, CAST(IFNULL(r.MenuRights, 0) AS SIGNED) AS MenuRights
    FROM M_Menu m LEFT JOIN StaffRights r ON r.RID = m.RID AND r.St_ID = St_ID
    WHERE EXISTS (SELECT 1 FROM M_Staff s WHERE s.St_ID = St_ID)
    ORDER BY m.Category, m.RID;
END //

-- 002 frmUserRights: saves "RID:rights:]" entries for one staff member.
DROP PROCEDURE IF EXISTS Rights_Save //
CREATE PROCEDURE Rights_Save(IN St_ID INT, IN Customer TEXT)
BEGIN
    DECLARE rest TEXT DEFAULT Customer;
    DECLARE entry VARCHAR(100);
    WHILE LOCATE(':]', rest) > 0 DO
        SET entry = SUBSTRING_INDEX(rest, ':]', 1);
        SET rest = SUBSTRING(rest, LOCATE(':]', rest) + 2);
        INSERT INTO StaffRights (St_ID, RID, MenuRights)
        VALUES (St_ID, CAST(SUBSTRING_INDEX(entry, ':', 1) AS SIGNED), CAST(SUBSTRING_INDEX(entry, ':', -1) AS SIGNED))
        ON DUPLICATE KEY UPDATE MenuRights = VALUES(MenuRights);
    END WHILE;
END //

-- 002 MDIForm.RightMenu: the menus granted to a staff member (by St_ID).
DROP PROCEDURE IF EXISTS LoadMenuRights //
CREATE PROCEDURE LoadMenuRights(IN St_UserID INT)
BEGIN
    SELECT m.MenuName FROM StaffRights r JOIN M_Menu m ON m.RID = r.RID
    WHERE r.St_ID = St_UserID AND r.MenuRights = 1;
END //

-- 002 dbClass.POSUserRightsReading: the user's POS rights (T0) and the counter (T1).
DROP PROCEDURE IF EXISTS POSUSERRights //
CREATE PROCEDURE POSUSERRights(IN USERID VARCHAR(50), IN CounterID INT)
BEGIN
    SELECT m.MenuName, IFNULL(r.MenuRights, 0) AS MenuRights
    FROM M_Staff s JOIN M_Menu m LEFT JOIN StaffRights r ON r.RID = m.RID AND r.St_ID = s.St_ID
    WHERE s.St_UserID = USERID OR CAST(s.St_ID AS CHAR) = USERID;
    SELECT c.CR_ID AS CounterID, c.CounterName FROM CounterRegister c WHERE c.CR_ID = CounterID;
END //

DELIMITER ;
