-- Bill number rows the code's headers need (sales bill, sales quotation, GRN, purchase order,
-- material code), for every location.
SET sql_mode = '';
INSERT IGNORE INTO BillNoSetting (Header, LID, COID, Alpa, Year, BillNumber) VALUES
    ('SALES', 0, 0, 'S', '', 1),
    ('SQuote', 0, 0, 'Q', '', 1),
    ('GRN', 0, 0, 'G', '', 1),
    ('PO', 0, 0, 'P', '', 1),
    ('MAT', 0, 0, 'M', '0000', 1);
-- The POS settings right the POS reads ("possetting"), granted to the administrator.
INSERT IGNORE INTO M_Menu (MenuName, Category) VALUES ('possetting', 'POS');
INSERT IGNORE INTO StaffRights (St_ID, RID, MenuRights) SELECT 1, RID, 1 FROM M_Menu WHERE MenuName = 'possetting';
