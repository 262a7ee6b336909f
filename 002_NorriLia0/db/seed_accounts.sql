-- Account heads a first run needs beside the customers' and suppliers' (M_Header, schema_parties.sql):
-- the cash account, banks and expense heads. The ledger entry screen opens on head 7 (cash) and a
-- non-cash receipt on head 39 (the first bank), so those two keep their numbers.
SET sql_mode = '';
INSERT IGNORE INTO M_Header (HEAD_ID, HEAD_Code, HEAD_NAME, HEAD_TYPE, HEAD_GROUP, AMOUNT, DR_CR, ENTRY_DATE, COID)
VALUES (7, 'CASH', 'Cash', 'CA', 'Cash-in-Hand', 0, 'DR', CURDATE(), 1);
INSERT INTO M_Header (HEAD_Code, HEAD_NAME, HEAD_TYPE, HEAD_GROUP, AMOUNT, DR_CR, ENTRY_DATE, COID)
SELECT v.code, v.name, 'EX', v.grp, 0, 'DR', CURDATE(), 1
FROM (SELECT 'EXP01' AS code, 'Rent' AS name, 'Indirect Expenses' AS grp
      UNION ALL SELECT 'EXP02', 'Salary', 'Indirect Expenses'
      UNION ALL SELECT 'EXP03', 'Electricity Charges', 'Indirect Expenses'
      UNION ALL SELECT 'EXP04', 'Freight Charges', 'Direct Expenses') v
WHERE NOT EXISTS (SELECT 1 FROM M_Header h WHERE h.HEAD_Code = v.code);
INSERT IGNORE INTO M_Header (HEAD_ID, HEAD_Code, HEAD_NAME, HEAD_TYPE, HEAD_GROUP, AMOUNT, DR_CR, ENTRY_DATE, COID)
VALUES (39, 'BK001', 'State Bank', 'BK', 'Bank Accounts', 0, 'DR', CURDATE(), 1);
INSERT INTO M_Header (HEAD_Code, HEAD_NAME, HEAD_TYPE, HEAD_GROUP, AMOUNT, DR_CR, ENTRY_DATE, COID)
SELECT 'BK002', 'City Bank', 'BK', 'Bank Accounts', 0, 'DR', CURDATE(), 1
WHERE NOT EXISTS (SELECT 1 FROM M_Header h WHERE h.HEAD_Code = 'BK002');
