-- Smallest seed a first run needs.
SET sql_mode = '';
INSERT IGNORE INTO M_Company (COID, CompanyName) VALUES (1, 'Sample Store');
INSERT IGNORE INTO M_Location (LID, COID, LocationName) VALUES (1, 1, 'Main Branch');
INSERT IGNORE INTO M_Staff (St_ID, St_StaffName, St_UserID, St_Password) VALUES (1, 'Administrator', 'admin', 'admin');
