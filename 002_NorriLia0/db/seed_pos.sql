-- What the point of sale needs on a first run: the pay modes (PMO_ID 1 cash), a bank for card
-- payments, and the SMS gateway setting (the local gateway stand-in on 127.0.0.1).
SET sql_mode = '';
INSERT IGNORE INTO M_Paymode (PMO_ID, PaymodeType, PType) VALUES
    (1, 'Cash', 'cash'), (2, 'Card', 'card'), (3, 'Credit', 'credi'), (4, 'Customer Point', 'point');
INSERT INTO M_Header (HEAD_Code, HEAD_NAME, HEAD_TYPE, HEAD_GROUP, DR_CR, ENTRY_DATE, COID)
SELECT 'BK001', 'Sample Bank', 'BK', 'Bank Accounts', 'DR', CURDATE(), 1 FROM DUAL
WHERE NOT EXISTS (SELECT 1 FROM M_Header h WHERE h.HEAD_GROUP = 'Bank Accounts');
INSERT INTO SMSSettings (SMSURL, SMSUserName, SMSSecCode, SenderID, SMSMessage)
SELECT 'http://127.0.0.1:8125/pushsms.php?', 'shop', 'secret', 'SHOP', 'Dear <customername>, you have <point> points.' FROM DUAL
WHERE NOT EXISTS (SELECT 1 FROM SMSSettings);
