-- Stored procedures of the accounts jobs: ledger entry (frmLedgerEntry, frmLedgerLoad,
-- frmBalanceBill), receipts against bills (frmPaymentReceipt), credit sales collection
-- (frmcollectionpayment) and current outstanding (frmCurrentOutstanding), named as the callers
-- pass them. Vouchers, lines and bill adjustments: schema_accounts.sql; accounts: M_Header.
SET sql_mode = '';
DELIMITER //

-- The bills an account settles: a customer's sales bills paid on credit (jstatus 1, SalesMaster
-- with the 'credi' pay mode, schema_pos.sql) and a supplier's purchases on credit (jstatus 0,
-- PurchaseMaster paid with PMO_ID 2, schema_purchase.sql). CreditAmt is what was left on the
-- account (negative for a return); HEAD_ID the customer's or supplier's ledger head. (A view, so it
-- is made here, after every table.)
CREATE OR REPLACE VIEW V_AccBill AS
SELECT m.Sal_ID AS B_id, m.Sal_BillNo AS Billno, DATE(m.Sal_Date) AS Billdate, h.HEAD_ID, m.Sal_NetAmt AS Totalamt,
       SUM(p.Amount) * SIGN(m.Sal_NetAmt) AS CreditAmt, 1 AS jstatus, m.COID
FROM SalesMaster m
JOIN SalesPayment p ON p.Sal_ID = m.Sal_ID
JOIN M_Paymode pm ON pm.PMO_ID = p.PMO_ID AND pm.PType = 'credi'
JOIN M_Header h ON h.HEAD_Code = m.H_Code AND h.HEAD_TYPE = 'CU'
WHERE m.Sal_Status = 'A'
GROUP BY m.Sal_ID, m.Sal_BillNo, m.Sal_Date, h.HEAD_ID, m.Sal_NetAmt, m.COID
UNION ALL
SELECT pm.PM_ID, pm.GRNNo, pm.GRNDate, h.HEAD_ID, pm.TotAmount,
       SUM(pp.Amount) * IF(pm.PM_Type = 'R', -1, 1), 0, pm.COID
FROM PurchaseMaster pm
JOIN PurchasePaymode pp ON pp.PM_ID = pm.PM_ID AND pp.PMO_ID = 2
JOIN M_Header h ON h.HEAD_TYPE = 'SU' AND h.REF_ID = pm.S_ID
GROUP BY pm.PM_ID, pm.GRNNo, pm.GRNDate, h.HEAD_ID, pm.TotAmount, pm.PM_Type, pm.COID //

-- A field of a ':'-separated row (1 = first).
DROP FUNCTION IF EXISTS Acc_Field //
CREATE FUNCTION Acc_Field(pRow TEXT, pNo INT) RETURNS TEXT
DETERMINISTIC
BEGIN
    IF pNo > 1 + LENGTH(pRow) - LENGTH(REPLACE(pRow, ':', '')) THEN
        RETURN '';
    END IF;
    RETURN SUBSTRING_INDEX(SUBSTRING_INDEX(pRow, ':', pNo), ':', -1);
END //

-- A typed amount as a number ('' and text give 0).
DROP FUNCTION IF EXISTS Acc_Amount //
CREATE FUNCTION Acc_Amount(pText TEXT) RETURNS DECIMAL(18,2)
DETERMINISTIC
BEGIN
    DECLARE v TEXT DEFAULT TRIM(IFNULL(pText, ''));
    IF v = '' OR v NOT REGEXP '^-?[0-9]*([.][0-9]*)?$' OR v IN ('-', '.', '-.') THEN
        RETURN 0;
    END IF;
    RETURN CAST(v AS DECIMAL(18,2));
END //

-- The balance of an account, debit positive: its opening amount (AMOUNT on its DR_CR side), the
-- voucher lines of the company, the bills sold to it on credit (debit) and the purchases bought from
-- it on credit (credit).
DROP FUNCTION IF EXISTS Acc_HeadBalance //
CREATE FUNCTION Acc_HeadBalance(pHead INT, pCOID INT) RETURNS DECIMAL(18,2)
READS SQL DATA
BEGIN
    DECLARE v_open DECIMAL(18,2) DEFAULT 0;
    DECLARE v_lines DECIMAL(18,2) DEFAULT 0;
    DECLARE v_bills DECIMAL(18,2) DEFAULT 0;
    SELECT IF(h.DR_CR = 'CR', -h.AMOUNT, h.AMOUNT) INTO v_open FROM M_Header h WHERE h.HEAD_ID = pHead;
    SELECT IFNULL(SUM(j.DR - j.CR), 0) INTO v_lines FROM JOUR_ENTRY j
    WHERE j.HEAD_ID = pHead AND (pCOID IS NULL OR j.COID = pCOID);
    SELECT IFNULL(SUM(IF(b.jstatus = 1, b.CreditAmt, -b.CreditAmt)), 0) INTO v_bills FROM V_AccBill b
    WHERE b.HEAD_ID = pHead AND (pCOID IS NULL OR b.COID = pCOID);
    RETURN IFNULL(v_open, 0) + v_lines + v_bills;
END //

-- What is still due on a bill (its credit amount less the adjustments against it).
DROP FUNCTION IF EXISTS Acc_BillBalance //
CREATE FUNCTION Acc_BillBalance(pBillID INT, pBilltype INT) RETURNS DECIMAL(18,2)
READS SQL DATA
BEGIN
    RETURN (SELECT IFNULL(MAX(b.CreditAmt), 0) -
                   IFNULL((SELECT SUM(a.Amt) FROM JOUR_ADJ a WHERE a.BillID = pBillID AND a.Billtype = pBilltype), 0)
            FROM V_AccBill b WHERE b.B_id = pBillID AND b.jstatus = pBilltype);
END //

-- frmLedgerEntry: the accounts of the header combo and the Particular column (Head_ID,
-- Head_Name, Type), active ones of the company.
DROP PROCEDURE IF EXISTS LoadAC //
CREATE PROCEDURE LoadAC(IN COID INT)
BEGIN
    SELECT h.HEAD_ID AS Head_ID, h.HEAD_NAME AS Head_Name, h.HEAD_TYPE AS Type, h.HEAD_GROUP AS HeadGroup,
           h.HEAD_Code AS Code
    FROM M_Header h
    WHERE h.HEAD_Status = 'A' AND (COID IS NULL OR h.COID = COID)
    ORDER BY h.HEAD_NAME, h.HEAD_ID;
END //

-- The closing balance of an account: closeing (the amount) and DR ('Dr' or 'Cr'). ST 1 (the POS)
-- names the customer by its code (CU001), otherwise HEAD_ID1 is the account's HEAD_ID. An unknown
-- account gives 0.00 Dr.
DROP PROCEDURE IF EXISTS LedgerClosingBal //
CREATE PROCEDURE LedgerClosingBal(IN COID INT, IN HEAD_ID1 VARCHAR(50), IN ST INT)
BEGIN
    DECLARE v_head INT;
    DECLARE v_bal DECIMAL(18,2) DEFAULT 0;
    IF IFNULL(ST, 0) = 1 THEN
        SELECT MIN(h.HEAD_ID) INTO v_head FROM M_Header h WHERE h.HEAD_Code = HEAD_ID1;
    END IF;
    IF v_head IS NULL AND HEAD_ID1 REGEXP '^[0-9]+$' THEN
        SELECT h.HEAD_ID INTO v_head FROM M_Header h WHERE h.HEAD_ID = CAST(HEAD_ID1 AS UNSIGNED);
    END IF;
    IF v_head IS NOT NULL THEN
        SET v_bal = Acc_HeadBalance(v_head, COID);
    END IF;
    SELECT CAST(ABS(v_bal) AS DECIMAL(18,2)) AS closeing, IF(v_bal < 0, 'Cr', 'Dr') AS DR;
END //

-- Deletes the voucher lines of J_ID (a particular with the line that balances it) and what they
-- settled; the voucher goes when no line is left.
DROP PROCEDURE IF EXISTS Acc_DeleteLine //
CREATE PROCEDURE Acc_DeleteLine(IN pJ_ID INT)
BEGIN
    DECLARE v_ref INT;
    SELECT j.RefId INTO v_ref FROM JOUR_ENTRY j WHERE j.J_ID = pJ_ID;
    DELETE a FROM JOUR_ADJ a WHERE a.J_ID = pJ_ID;
    DELETE j FROM JOUR_ENTRY j WHERE j.J_ID = pJ_ID OR j.Contra_J_ID = pJ_ID;
    IF v_ref IS NOT NULL AND NOT EXISTS (SELECT 1 FROM JOUR_ENTRY j WHERE j.RefId = v_ref) THEN
        DELETE a FROM JOUR_ADJ a WHERE a.RefId = v_ref;
        DELETE v FROM JOUR_VOUCHER v WHERE v.RefId = v_ref;
    END IF;
END //

-- frmLedgerEntry delete sends J_ID1, a line of the open voucher (the line and the one balancing it
-- go); frmPaymentReceipt sends J_ID, the receipt (RefId): the whole voucher goes, and the bills it
-- settled are due again.
DROP PROCEDURE IF EXISTS JOUR_ENTRY_delete //
CREATE PROCEDURE JOUR_ENTRY_delete(IN J_ID1 VARCHAR(50), IN J_ID VARCHAR(50))
BEGIN
    DECLARE EXIT HANDLER FOR SQLEXCEPTION BEGIN ROLLBACK; RESIGNAL; END;
    START TRANSACTION;
    IF J_ID1 IS NOT NULL AND TRIM(J_ID1) REGEXP '^[0-9]+$' THEN
        CALL Acc_DeleteLine(CAST(TRIM(J_ID1) AS UNSIGNED));
    ELSEIF J_ID IS NOT NULL AND TRIM(J_ID) REGEXP '^[0-9]+$' THEN
        DELETE a FROM JOUR_ADJ a WHERE a.RefId = CAST(TRIM(J_ID) AS UNSIGNED);
        DELETE j FROM JOUR_ENTRY j WHERE j.RefId = CAST(TRIM(J_ID) AS UNSIGNED);
        DELETE v FROM JOUR_VOUCHER v WHERE v.RefId = CAST(TRIM(J_ID) AS UNSIGNED);
    END IF;
    COMMIT;
END //

-- The voucher an edited screen belongs to: the voucher of the first line it names that still
-- exists (rows '...:J_ID:...:]', J_ID the field pField), or NULL for a new voucher.
DROP FUNCTION IF EXISTS Acc_VoucherOf //
CREATE FUNCTION Acc_VoucherOf(pRows TEXT, pField INT) RETURNS INT
READS SQL DATA
BEGIN
    DECLARE v_rest TEXT DEFAULT IFNULL(pRows, '');
    DECLARE v_row TEXT;
    DECLARE v_ref INT;
    WHILE v_ref IS NULL AND LOCATE(':]', v_rest) > 0 DO
        SET v_row = SUBSTRING(v_rest, 1, LOCATE(':]', v_rest) - 1);
        SET v_rest = SUBSTRING(v_rest, LOCATE(':]', v_rest) + 2);
        SELECT j.RefId INTO v_ref FROM JOUR_ENTRY j
        WHERE j.J_ID = CAST(Acc_Amount(Acc_Field(v_row, pField)) AS SIGNED) AND j.Contra_J_ID IS NULL;
    END WHILE;
    RETURN v_ref;
END //

-- Settles a bill by pAmt: no more than it still owes (pStrict refuses more) nor than what is left
-- of the line pJ_ID's amount after its other adjustments. The bill is found by its BillID, or by its
-- number among the account's bills. A bill that is not found settles nothing.
DROP PROCEDURE IF EXISTS Acc_Settle //
CREATE PROCEDURE Acc_Settle(IN pRef INT, IN pJ_ID INT, IN pAdjID INT, IN pHead INT, IN pBillNo VARCHAR(50),
    IN pBillID INT, IN pBilltype INT, IN pAmt DECIMAL(18,2), IN pStrict TINYINT(1))
BEGIN
    DECLARE v_left DECIMAL(18,2);
    DECLARE v_bill INT;
    DECLARE v_no VARCHAR(50);
    DECLARE v_bal DECIMAL(18,2);
    SELECT b.B_id, b.Billno INTO v_bill, v_no FROM V_AccBill b
    WHERE b.jstatus = IFNULL(pBilltype, 1)
      AND ((IFNULL(pBillID, 0) <> 0 AND b.B_id = pBillID)
           OR (IFNULL(pBillID, 0) = 0 AND b.Billno = TRIM(pBillNo) AND (pHead IS NULL OR b.HEAD_ID = pHead)))
    ORDER BY b.B_id DESC LIMIT 1;
    IF v_bill IS NOT NULL AND pAmt > 0 THEN
        SET v_bal = Acc_BillBalance(v_bill, IFNULL(pBilltype, 1));
        IF pStrict AND pAmt > v_bal THEN
            SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'The Adjusted Amount is more than the Bill Balance.';
        END IF;
        SELECT j.DR + j.CR - IFNULL((SELECT SUM(a.Amt) FROM JOUR_ADJ a WHERE a.J_ID = pJ_ID), 0) INTO v_left
        FROM JOUR_ENTRY j WHERE j.J_ID = pJ_ID;
        IF LEAST(pAmt, v_bal, IFNULL(v_left, 0)) > 0 THEN
            INSERT INTO JOUR_ADJ (RefId, J_ID, AdjID, BillNo, BillID, Billtype, Amt)
            VALUES (pRef, pJ_ID, IFNULL(pAdjID, 1), v_no, v_bill, IFNULL(pBilltype, 1), LEAST(pAmt, v_bal, v_left));
        END IF;
    END IF;
END //

-- Writes the voucher's adjustment rows 'AID:AdjID:BillNo:BillID:Amt:Billtype:AutoID:]' against
-- the lines saved for each AID (kept in the temporary table acc_aid).
DROP PROCEDURE IF EXISTS Acc_SaveAdjustments //
CREATE PROCEDURE Acc_SaveAdjustments(IN pRef INT, IN pRows TEXT)
BEGIN
    DECLARE v_rest TEXT DEFAULT IFNULL(pRows, '');
    DECLARE v_row TEXT;
    DECLARE v_jid INT;
    DECLARE v_head INT;
    WHILE LOCATE(':]', v_rest) > 0 DO
        SET v_row = SUBSTRING(v_rest, 1, LOCATE(':]', v_rest) - 1);
        SET v_rest = SUBSTRING(v_rest, LOCATE(':]', v_rest) + 2);
        SET v_jid = NULL;
        SELECT t.J_ID, t.HEAD_ID INTO v_jid, v_head FROM acc_aid t WHERE t.AID = CAST(Acc_Amount(Acc_Field(v_row, 1)) AS SIGNED);
        IF v_jid IS NOT NULL THEN
            CALL Acc_Settle(pRef, v_jid, CAST(Acc_Amount(Acc_Field(v_row, 2)) AS SIGNED), v_head, Acc_Field(v_row, 3),
                CAST(Acc_Amount(Acc_Field(v_row, 4)) AS SIGNED), CAST(Acc_Amount(Acc_Field(v_row, 6)) AS SIGNED),
                Acc_Amount(Acc_Field(v_row, 5)), 1);
        END IF;
    END WHILE;
END //

-- The voucher row: a new one (pRef NULL, its RefId returned) or the one being edited.
DROP PROCEDURE IF EXISTS Acc_Voucher //
CREATE PROCEDURE Acc_Voucher(INOUT pRef INT, IN pDate DATE, IN pHead INT, IN pMode INT, IN pStatus VARCHAR(5),
    IN pCOID INT, IN pUser VARCHAR(50))
BEGIN
    IF pRef IS NULL THEN
        INSERT INTO JOUR_VOUCHER (ENTRY_DATE, HEAD_ID, JModeStatus, Status, COID, USERName, CreatedOn)
        VALUES (IFNULL(pDate, CURDATE()), pHead, pMode, pStatus, IFNULL(pCOID, 1), pUser, NOW());
        SET pRef = LAST_INSERT_ID();
    ELSE
        UPDATE JOUR_VOUCHER v SET v.ENTRY_DATE = IFNULL(pDate, v.ENTRY_DATE), v.HEAD_ID = pHead, v.JModeStatus = pMode,
            v.COID = IFNULL(pCOID, v.COID), v.USERName = pUser, v.Modified_DATE = NOW()
        WHERE v.RefId = pRef;
        UPDATE JOUR_ENTRY j SET j.ENTRY_DATE = IFNULL(pDate, j.ENTRY_DATE) WHERE j.RefId = pRef;
    END IF;
END //

-- frmLedgerEntry save in payment (JStatus 0) and receipt (1) mode. Customer holds the rows
-- 'Head_ID:DESCRIP:Amt:J_ID:AID:]'; each is paid from (received into) the voucher's account
-- HEAD_ID: payment debits the particular and credits HEAD_ID, receipt the other way round. Rows
-- with a J_ID are the opened voucher's and are changed; its lines not sent any more go.
-- Adjustmenttxt settles the bills named under each row. No row (no amount) is refused.
DROP PROCEDURE IF EXISTS journalPayment //
CREATE PROCEDURE journalPayment(IN Customer TEXT, IN ENTRY_DATE DATE, IN COID INT, IN HEAD_ID INT, IN JStatus INT,
    IN USERName VARCHAR(50), IN Adjustmenttxt TEXT)
BEGIN
    DECLARE v_ref INT;
    DECLARE v_rest TEXT DEFAULT IFNULL(Customer, '');
    DECLARE v_row TEXT;
    DECLARE v_head INT;
    DECLARE v_amt DECIMAL(18,2);
    DECLARE v_jid INT;
    DECLARE v_contra INT;
    DECLARE v_notes VARCHAR(500);
    DECLARE v_desc VARCHAR(500);
    DECLARE v_cdesc VARCHAR(500);
    DECLARE v_acname VARCHAR(150);
    DECLARE v_name VARCHAR(150);
    DECLARE v_mode INT DEFAULT IF(IFNULL(JStatus, 0) = 1, 1, 0);
    DECLARE EXIT HANDLER FOR SQLEXCEPTION BEGIN ROLLBACK; RESIGNAL; END;
    IF LOCATE(':]', v_rest) = 0 THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Kindly Enter the Amount.';
    END IF;
    SELECT h.HEAD_NAME INTO v_acname FROM M_Header h WHERE h.HEAD_ID = HEAD_ID;
    IF v_acname IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Kindly Select the Account.';
    END IF;
    DROP TEMPORARY TABLE IF EXISTS acc_aid;
    CREATE TEMPORARY TABLE acc_aid (AID INT, J_ID INT, HEAD_ID INT);
    START TRANSACTION;
    SET v_ref = Acc_VoucherOf(Customer, 4);
    CALL Acc_Voucher(v_ref, ENTRY_DATE, HEAD_ID, v_mode, 'LE', COID, USERName);
    WHILE LOCATE(':]', v_rest) > 0 DO
        SET v_row = SUBSTRING(v_rest, 1, LOCATE(':]', v_rest) - 1);
        SET v_rest = SUBSTRING(v_rest, LOCATE(':]', v_rest) + 2);
        SET v_head = CAST(Acc_Amount(Acc_Field(v_row, 1)) AS SIGNED);
        SET v_notes = TRIM(Acc_Field(v_row, 2));
        SET v_amt = Acc_Amount(Acc_Field(v_row, 3));
        SET v_name = NULL;
        SELECT h.HEAD_NAME INTO v_name FROM M_Header h WHERE h.HEAD_ID = v_head;
        IF v_name IS NULL THEN
            SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Kindly Select the Particular.';
        END IF;
        SET v_desc = CONCAT(IF(v_mode = 0, 'Paid to ', 'Received from '), v_name, IF(v_mode = 0, ' from ', ' into '), v_acname,
                            ' (Notes : ', v_notes, ')');
        SET v_cdesc = CONCAT(IF(v_mode = 0, 'Paid to ', 'Received from '), v_name, ' (Notes : ', v_notes, ')');
        SET v_jid = NULL;
        SELECT j.J_ID INTO v_jid FROM JOUR_ENTRY j
        WHERE j.J_ID = CAST(Acc_Amount(Acc_Field(v_row, 4)) AS SIGNED) AND j.RefId = v_ref AND j.Contra_J_ID IS NULL;
        IF v_jid IS NULL THEN
            INSERT INTO JOUR_ENTRY (RefId, ENTRY_DATE, HEAD_ID, DESCRIP, Narration, DR, CR, COID)
            VALUES (v_ref, IFNULL(ENTRY_DATE, CURDATE()), v_head, v_desc, v_notes, IF(v_mode = 0, v_amt, 0), IF(v_mode = 0, 0, v_amt), IFNULL(COID, 1));
            SET v_jid = LAST_INSERT_ID();
        ELSE
            UPDATE JOUR_ENTRY j SET j.HEAD_ID = v_head, j.DESCRIP = v_desc, j.Narration = v_notes,
                j.DR = IF(v_mode = 0, v_amt, 0), j.CR = IF(v_mode = 0, 0, v_amt)
            WHERE j.J_ID = v_jid;
            DELETE j FROM JOUR_ENTRY j WHERE j.Contra_J_ID = v_jid;
        END IF;
        INSERT INTO JOUR_ENTRY (RefId, ENTRY_DATE, HEAD_ID, DESCRIP, Narration, DR, CR, Contra_J_ID, COID)
        VALUES (v_ref, IFNULL(ENTRY_DATE, CURDATE()), HEAD_ID, v_cdesc, v_notes, IF(v_mode = 0, 0, v_amt), IF(v_mode = 0, v_amt, 0), v_jid, IFNULL(COID, 1));
        INSERT INTO acc_aid VALUES (CAST(Acc_Amount(Acc_Field(v_row, 5)) AS SIGNED), v_jid, v_head);
    END WHILE;
    -- Lines of the opened voucher the screen no longer holds go, with what they settled.
    DELETE a FROM JOUR_ADJ a WHERE a.RefId = v_ref;
    DELETE j FROM JOUR_ENTRY j
    WHERE j.RefId = v_ref AND NOT EXISTS (SELECT 1 FROM acc_aid t WHERE t.J_ID = IFNULL(j.Contra_J_ID, j.J_ID));
    CALL Acc_SaveAdjustments(v_ref, Adjustmenttxt);
    COMMIT;
    DROP TEMPORARY TABLE IF EXISTS acc_aid;
END //

-- frmLedgerEntry save in journal mode. Customer holds the rows 'Head_ID:DESCRIP:DR:Amt:J_ID:]'
-- (DR debit, Amt credit); rows with a J_ID are the opened voucher's. No row (no amount) or debits
-- that do not equal the credits are refused.
DROP PROCEDURE IF EXISTS journalPayment2 //
CREATE PROCEDURE journalPayment2(IN Customer TEXT, IN ENTRY_DATE DATE, IN COID INT, IN HEAD_ID INT, IN JStatus INT,
    IN USERName VARCHAR(50))
BEGIN
    DECLARE v_ref INT;
    DECLARE v_rest TEXT DEFAULT IFNULL(Customer, '');
    DECLARE v_row TEXT;
    DECLARE v_head INT;
    DECLARE v_dr DECIMAL(18,2) DEFAULT 0;
    DECLARE v_cr DECIMAL(18,2) DEFAULT 0;
    DECLARE v_tdr DECIMAL(18,2) DEFAULT 0;
    DECLARE v_tcr DECIMAL(18,2) DEFAULT 0;
    DECLARE v_jid INT;
    DECLARE v_notes VARCHAR(500);
    DECLARE v_name VARCHAR(150);
    DECLARE EXIT HANDLER FOR SQLEXCEPTION BEGIN ROLLBACK; RESIGNAL; END;
    IF LOCATE(':]', v_rest) = 0 THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Kindly Enter the Amount.';
    END IF;
    WHILE LOCATE(':]', v_rest) > 0 DO
        SET v_row = SUBSTRING(v_rest, 1, LOCATE(':]', v_rest) - 1);
        SET v_rest = SUBSTRING(v_rest, LOCATE(':]', v_rest) + 2);
        SET v_tdr = v_tdr + Acc_Amount(Acc_Field(v_row, 3));
        SET v_tcr = v_tcr + Acc_Amount(Acc_Field(v_row, 4));
    END WHILE;
    IF v_tdr <> v_tcr THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'The Debit and Credit Totals are not Equal.';
    END IF;
    DROP TEMPORARY TABLE IF EXISTS acc_aid;
    CREATE TEMPORARY TABLE acc_aid (AID INT, J_ID INT, HEAD_ID INT);
    START TRANSACTION;
    SET v_ref = Acc_VoucherOf(Customer, 5);
    CALL Acc_Voucher(v_ref, ENTRY_DATE, HEAD_ID, 2, 'LE', COID, USERName);
    SET v_rest = Customer;
    WHILE LOCATE(':]', v_rest) > 0 DO
        SET v_row = SUBSTRING(v_rest, 1, LOCATE(':]', v_rest) - 1);
        SET v_rest = SUBSTRING(v_rest, LOCATE(':]', v_rest) + 2);
        SET v_head = CAST(Acc_Amount(Acc_Field(v_row, 1)) AS SIGNED);
        SET v_notes = TRIM(Acc_Field(v_row, 2));
        SET v_dr = Acc_Amount(Acc_Field(v_row, 3));
        SET v_cr = Acc_Amount(Acc_Field(v_row, 4));
        SET v_name = NULL;
        SELECT h.HEAD_NAME INTO v_name FROM M_Header h WHERE h.HEAD_ID = v_head;
        IF v_name IS NULL THEN
            SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Kindly Select the Particular.';
        END IF;
        SET v_jid = NULL;
        SELECT j.J_ID INTO v_jid FROM JOUR_ENTRY j
        WHERE j.J_ID = CAST(Acc_Amount(Acc_Field(v_row, 5)) AS SIGNED) AND j.RefId = v_ref;
        IF v_jid IS NULL THEN
            INSERT INTO JOUR_ENTRY (RefId, ENTRY_DATE, HEAD_ID, DESCRIP, Narration, DR, CR, COID)
            VALUES (v_ref, IFNULL(ENTRY_DATE, CURDATE()), v_head, '', v_notes, v_dr, v_cr, IFNULL(COID, 1));
            SET v_jid = LAST_INSERT_ID();
        ELSE
            UPDATE JOUR_ENTRY j SET j.HEAD_ID = v_head, j.Narration = v_notes, j.DR = v_dr, j.CR = v_cr WHERE j.J_ID = v_jid;
        END IF;
        UPDATE JOUR_ENTRY j SET j.DESCRIP = CONCAT(IF(v_dr > 0, 'To ', 'By '), v_name, ' (Notes : ', v_notes, ')') WHERE j.J_ID = v_jid;
        INSERT INTO acc_aid VALUES (NULL, v_jid, v_head);
    END WHILE;
    DELETE a FROM JOUR_ADJ a WHERE a.RefId = v_ref AND a.J_ID NOT IN (SELECT t.J_ID FROM acc_aid t);
    DELETE j FROM JOUR_ENTRY j WHERE j.RefId = v_ref AND j.J_ID NOT IN (SELECT t.J_ID FROM acc_aid t);
    COMMIT;
    DROP TEMPORARY TABLE IF EXISTS acc_aid;
END //

-- frmLedgerEntry open (BillNo is the voucher's RefId): T0 the screen's rows (Head_ID, DESCRIP,
-- DR, Amt, J_ID, Cubalance) - for a payment or receipt the particulars with their amount in Amt,
-- for a journal each line with its debit in DR and credit in Amt -, T1 the voucher's account and
-- mode (Head_ID, JModeStatus), T2 the bills its rows settle (AID, AdjID, BillNo, BillID, Amt,
-- Billtype, JID).
DROP PROCEDURE IF EXISTS JournalID //
CREATE PROCEDURE JournalID(IN BillNo VARCHAR(50))
BEGIN
    DECLARE v_ref INT DEFAULT IF(TRIM(IFNULL(BillNo, '')) REGEXP '^[0-9]+$', CAST(TRIM(BillNo) AS UNSIGNED), 0);
    DECLARE v_mode INT;
    DECLARE v_coid INT;
    SELECT v.JModeStatus, v.COID INTO v_mode, v_coid FROM JOUR_VOUCHER v WHERE v.RefId = v_ref;
    SELECT j.HEAD_ID AS Head_ID, j.DESCRIP,
           IF(v_mode = 2, j.DR, 0) AS DR,
           CASE v_mode WHEN 0 THEN j.DR WHEN 1 THEN j.CR ELSE j.CR END AS Amt,
           j.J_ID,
           CONCAT(CAST(ABS(Acc_HeadBalance(j.HEAD_ID, v_coid)) AS DECIMAL(18,2)), ' ',
                  IF(Acc_HeadBalance(j.HEAD_ID, v_coid) < 0, 'Cr', 'Dr')) AS Cubalance
    FROM JOUR_ENTRY j WHERE j.RefId = v_ref AND j.Contra_J_ID IS NULL ORDER BY j.J_ID;
    SELECT v.HEAD_ID AS Head_ID, v.JModeStatus FROM JOUR_VOUCHER v WHERE v.RefId = v_ref;
    SELECT 0 AS AID, a.AdjID, a.BillNo, CAST(a.BillID AS CHAR) AS BillID, a.Amt, a.Billtype, a.J_ID AS JID
    FROM JOUR_ADJ a WHERE a.RefId = v_ref ORDER BY a.AdjRowID;
END //

-- frmBalanceBill, frmcollectionpayment and frmCurrentOutstanding. JournalStatus 4: the customers
-- that owe on credit bills (Customer, Totalamt sold on credit, Received, Dueamt). Otherwise the
-- bills of the account Head_ID that are still due, oldest first (B_id, Billno, Billdate, Totalamt,
-- balamt, jstatus): purchases for a payment (0), sales bills for a receipt (1), both for a journal (2).
DROP PROCEDURE IF EXISTS GetBillDetails //
CREATE PROCEDURE GetBillDetails(IN Head_ID INT, IN COID INT, IN JournalStatus INT, IN MethodID INT)
BEGIN
    IF IFNULL(JournalStatus, 0) = 4 THEN
        SELECT h.HEAD_ID, h.HEAD_Code AS Code, h.HEAD_NAME AS Customer,
               SUM(b.CreditAmt) AS Totalamt, SUM(b.CreditAmt - b.Received) AS Dueamt, SUM(b.Received) AS Received
        FROM (SELECT b.B_id, b.HEAD_ID, b.COID, b.CreditAmt,
                     IFNULL((SELECT SUM(a.Amt) FROM JOUR_ADJ a WHERE a.BillID = b.B_id AND a.Billtype = b.jstatus), 0) AS Received
              FROM V_AccBill b WHERE b.jstatus = 1) b
        JOIN M_Header h ON h.HEAD_ID = b.HEAD_ID
        WHERE COID IS NULL OR b.COID = COID
        GROUP BY h.HEAD_ID, h.HEAD_Code, h.HEAD_NAME
        HAVING SUM(b.CreditAmt - b.Received) > 0
        ORDER BY h.HEAD_NAME;
    ELSE
        SELECT b.B_id, b.Billno, b.Billdate, b.Totalamt, b.CreditAmt - b.Received AS balamt, b.jstatus
        FROM (SELECT b.*, IFNULL((SELECT SUM(a.Amt) FROM JOUR_ADJ a WHERE a.BillID = b.B_id AND a.Billtype = b.jstatus), 0) AS Received
              FROM V_AccBill b) b
        WHERE b.HEAD_ID = Head_ID AND (COID IS NULL OR b.COID = COID)
          AND (IFNULL(JournalStatus, 1) = 2 OR b.jstatus = IFNULL(JournalStatus, 1))
          AND b.CreditAmt - b.Received > 0
        ORDER BY b.Billdate, b.B_id;
    END IF;
END //

-- frmPaymentReceipt and frmcollectionpayment: T0 the customers (HEAD_ID, Code, Name, MobileNo,
-- Type), T1 the banks (Head_ID, Head_Name), T2 the cash account (Head_ID), T3 the receipts of
-- TodayDate (one row each: BillNo the receipt's RefId, J_ID and HEAD_NAME its customer line,
-- DESCRIP, DR, CR, ENTRY_DATE).
DROP PROCEDURE IF EXISTS ReceiptPayment_Load //
CREATE PROCEDURE ReceiptPayment_Load(IN COID INT, IN TodayDate DATE)
BEGIN
    SELECT h.HEAD_ID, h.HEAD_Code AS Code, h.HEAD_NAME AS Name, c.CU_MobileNo AS MobileNo, 'CU' AS Type
    FROM M_Header h LEFT JOIN M_Customer c ON c.CU_ID = h.REF_ID
    WHERE h.HEAD_TYPE = 'CU' AND h.HEAD_Status = 'A' AND (COID IS NULL OR h.COID = COID)
    ORDER BY h.HEAD_NAME;
    SELECT h.HEAD_ID AS Head_ID, h.HEAD_NAME AS Head_Name FROM M_Header h
    WHERE h.HEAD_GROUP = 'Bank Accounts' AND h.HEAD_Status = 'A' ORDER BY h.HEAD_ID;
    SELECT h.HEAD_ID AS Head_ID, h.HEAD_NAME AS Head_Name FROM M_Header h
    WHERE h.HEAD_GROUP = 'Cash-in-Hand' AND h.HEAD_Status = 'A' ORDER BY h.HEAD_ID LIMIT 1;
    SELECT v.RefId AS BillNo, j.J_ID, h.HEAD_NAME, j.DESCRIP, j.DR, j.CR, j.ENTRY_DATE, v.Sal_BillNo, v.ModeType
    FROM JOUR_VOUCHER v
    JOIN JOUR_ENTRY j ON j.RefId = v.RefId AND j.Contra_J_ID IS NULL
    JOIN M_Header h ON h.HEAD_ID = j.HEAD_ID
    WHERE v.Status = 'RP' AND (TodayDate IS NULL OR v.ENTRY_DATE = TodayDate) AND (COID IS NULL OR v.COID = COID)
    ORDER BY v.RefId;
END //

-- frmPaymentReceipt double-click (BillNo is the receipt's RefId): T0 its lines (HEAD_ID, DESCRIP,
-- DR, CR, ENTRY_DATE: the cash or bank debited, the customer credited), T1 the cheque when it was
-- not cash (ChequeNo, ChequeDate, BankID, HEAD_NAME, ModeType), T2 the bill number it was taken against.
DROP PROCEDURE IF EXISTS GetJournalEntry_RP //
CREATE PROCEDURE GetJournalEntry_RP(IN BillNo VARCHAR(50))
BEGIN
    DECLARE v_ref INT DEFAULT IF(TRIM(IFNULL(BillNo, '')) REGEXP '^[0-9]+$', CAST(TRIM(BillNo) AS UNSIGNED), 0);
    SELECT j.J_ID, j.HEAD_ID, j.DESCRIP, j.DR, j.CR, j.ENTRY_DATE FROM JOUR_ENTRY j WHERE j.RefId = v_ref ORDER BY j.J_ID;
    SELECT v.ChequeNo, v.ChequeDate, v.BankID, h.HEAD_NAME, v.ModeType
    FROM JOUR_VOUCHER v LEFT JOIN M_Header h ON h.HEAD_ID = v.BankID
    WHERE v.RefId = v_ref AND IFNULL(v.ModeType, 'CA') <> 'CA';
    SELECT v.Sal_BillNo AS BillNo FROM JOUR_VOUCHER v WHERE v.RefId = v_ref AND IFNULL(v.Sal_BillNo, '') <> '';
END //

-- A customer receipt: Customer is 'account:remarks:amount:0:0:0:Credit:name:customer HEAD_ID:]'
-- (account the cash or bank the money went into). The account is debited and the customer credited;
-- the bill Sal_BillNo, or each 'Billno:amount :]' of SalesRow, is settled (no more than it owes).
-- pRef NULL makes a new receipt, else the receipt pRef is written again.
DROP PROCEDURE IF EXISTS Acc_ReceiptSave //
CREATE PROCEDURE Acc_ReceiptSave(IN pRef INT, IN Customer TEXT, IN ENTRY_DATE DATE, IN COID INT, IN Status VARCHAR(5),
    IN ChequeNo VARCHAR(50), IN ChequeDate DATE, IN BankID INT, IN USERName VARCHAR(50), IN Sal_BillNo VARCHAR(50),
    IN BillAmount DECIMAL(18,2), IN POSCounter VARCHAR(100), IN ModeType VARCHAR(5), IN SalesRow TEXT)
BEGIN
    DECLARE v_row TEXT DEFAULT SUBSTRING_INDEX(IFNULL(Customer, ''), ':]', 1);
    DECLARE v_acc INT;
    DECLARE v_cust INT;
    DECLARE v_accname VARCHAR(150);
    DECLARE v_custname VARCHAR(150);
    DECLARE v_notes VARCHAR(500);
    DECLARE v_amt DECIMAL(18,2);
    DECLARE v_jid INT;
    DECLARE v_rest TEXT DEFAULT IFNULL(SalesRow, '');
    DECLARE v_bill TEXT;
    DECLARE v_cheque TINYINT(1) DEFAULT IFNULL(ModeType, 'CA') <> 'CA';
    DECLARE EXIT HANDLER FOR SQLEXCEPTION BEGIN ROLLBACK; RESIGNAL; END;
    SET v_acc = CAST(Acc_Amount(Acc_Field(v_row, 1)) AS SIGNED);
    SET v_notes = TRIM(Acc_Field(v_row, 2));
    SET v_amt = Acc_Amount(Acc_Field(v_row, 3));
    SET v_cust = CAST(Acc_Amount(Acc_Field(v_row, 9)) AS SIGNED);
    SELECT h.HEAD_NAME INTO v_custname FROM M_Header h WHERE h.HEAD_ID = v_cust;
    IF v_custname IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Kindly Select the Customer.';
    END IF;
    SELECT h.HEAD_NAME INTO v_accname FROM M_Header h WHERE h.HEAD_ID = v_acc;
    IF v_accname IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Kindly Select the Bank.';
    END IF;
    IF v_amt < 0 THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Kindly Enter The Amount';
    END IF;
    START TRANSACTION;
    IF pRef IS NOT NULL THEN
        DELETE a FROM JOUR_ADJ a WHERE a.RefId = pRef;
        DELETE j FROM JOUR_ENTRY j WHERE j.RefId = pRef;
    END IF;
    CALL Acc_Voucher(pRef, ENTRY_DATE, v_acc, 1, IFNULL(NULLIF(Status, ''), 'RP'), COID, USERName);
    UPDATE JOUR_VOUCHER v SET v.ModeType = IFNULL(NULLIF(ModeType, ''), 'CA'),
        v.ChequeNo = IF(v_cheque, ChequeNo, NULL), v.ChequeDate = IF(v_cheque, ChequeDate, NULL),
        v.BankID = IF(v_cheque, IFNULL(NULLIF(BankID, 0), v_acc), NULL), v.Sal_BillNo = NULLIF(TRIM(Sal_BillNo), ''),
        v.BillAmount = BillAmount, v.POSCounter = POSCounter, v.Remarks = v_notes
    WHERE v.RefId = pRef;
    INSERT INTO JOUR_ENTRY (RefId, ENTRY_DATE, HEAD_ID, DESCRIP, Narration, DR, CR, COID)
    VALUES (pRef, IFNULL(ENTRY_DATE, CURDATE()), v_cust, CONCAT('Received from ', v_custname, ' (Notes : ', v_notes, ')'),
        v_notes, 0, v_amt, IFNULL(COID, 1));
    SET v_jid = LAST_INSERT_ID();
    INSERT INTO JOUR_ENTRY (RefId, ENTRY_DATE, HEAD_ID, DESCRIP, Narration, DR, CR, Contra_J_ID, COID)
    VALUES (pRef, IFNULL(ENTRY_DATE, CURDATE()), v_acc, CONCAT('Received from ', v_custname, ' into ', v_accname, ' (Notes : ', v_notes, ')'),
        v_notes, v_amt, 0, v_jid, IFNULL(COID, 1));
    IF TRIM(v_rest) <> '' THEN
        WHILE LOCATE(':]', v_rest) > 0 DO
            SET v_bill = SUBSTRING(v_rest, 1, LOCATE(':]', v_rest) - 1);
            SET v_rest = SUBSTRING(v_rest, LOCATE(':]', v_rest) + 2);
            CALL Acc_Settle(pRef, v_jid, 1, v_cust, Acc_Field(v_bill, 1), NULL, 1, Acc_Amount(Acc_Field(v_bill, 2)), 0);
        END WHILE;
    ELSEIF TRIM(IFNULL(Sal_BillNo, '')) <> '' THEN
        CALL Acc_Settle(pRef, v_jid, 1, v_cust, Sal_BillNo, NULL, 1, v_amt, 0);
    END IF;
    COMMIT;
END //

-- frmPaymentReceipt save.
DROP PROCEDURE IF EXISTS LedgerReceipt //
CREATE PROCEDURE LedgerReceipt(IN Customer TEXT, IN ENTRY_DATE DATE, IN COID INT, IN Status VARCHAR(5),
    IN ChequeNo VARCHAR(50), IN ChequeDate DATE, IN BankID INT, IN USERName VARCHAR(50), IN Sal_BillNo VARCHAR(50),
    IN BillAmount DECIMAL(18,2), IN POSCounter VARCHAR(100), IN ModeType VARCHAR(5))
BEGIN
    CALL Acc_ReceiptSave(NULL, Customer, ENTRY_DATE, COID, Status, ChequeNo, ChequeDate, BankID, USERName, Sal_BillNo,
        BillAmount, POSCounter, ModeType, NULL);
END //

-- frmcollectionpayment save: SalesRow names the bills and what each is paid.
DROP PROCEDURE IF EXISTS LedgerReceipt2 //
CREATE PROCEDURE LedgerReceipt2(IN Customer TEXT, IN ENTRY_DATE DATE, IN COID INT, IN Status VARCHAR(5),
    IN ChequeNo VARCHAR(50), IN ChequeDate DATE, IN BankID INT, IN USERName VARCHAR(50), IN Sal_BillNo VARCHAR(50),
    IN BillAmount DECIMAL(18,2), IN POSCounter VARCHAR(100), IN ModeType VARCHAR(5), IN SalesRow TEXT)
BEGIN
    CALL Acc_ReceiptSave(NULL, Customer, ENTRY_DATE, COID, Status, ChequeNo, ChequeDate, BankID, USERName, Sal_BillNo,
        BillAmount, POSCounter, ModeType, SalesRow);
END //

-- frmPaymentReceipt and frmcollectionpayment update of the receipt J_ID (its RefId).
DROP PROCEDURE IF EXISTS LedgerReceiptUpdate //
CREATE PROCEDURE LedgerReceiptUpdate(IN Customer TEXT, IN ENTRY_DATE DATE, IN COID INT, IN Status VARCHAR(5),
    IN ChequeNo VARCHAR(50), IN ChequeDate DATE, IN BankID INT, IN J_ID VARCHAR(50), IN USERName VARCHAR(50),
    IN Sal_BillNo VARCHAR(50), IN BillAmount DECIMAL(18,2), IN POSCounter VARCHAR(100), IN ModeType VARCHAR(5))
BEGIN
    DECLARE v_ref INT;
    SELECT v.RefId INTO v_ref FROM JOUR_VOUCHER v
    WHERE TRIM(IFNULL(J_ID, '')) REGEXP '^[0-9]+$' AND v.RefId = CAST(TRIM(J_ID) AS UNSIGNED);
    IF v_ref IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'The Receipt is not found.';
    END IF;
    CALL Acc_ReceiptSave(v_ref, Customer, ENTRY_DATE, COID, Status, ChequeNo, ChequeDate, BankID, USERName, Sal_BillNo,
        BillAmount, POSCounter, ModeType, NULL);
END //

-- frmLedgerLoad and the voucher print. RefId '0': the vouchers of frmdate, one row each (RefId,
-- EntryDate, Type, Account, Particulars, Amount, Narration). Another RefId: that voucher, T0 its
-- heading (one row) and T1 its lines (Account, Narration, Debit, Credit).
DROP PROCEDURE IF EXISTS Sp_LedgerLoad_Print //
CREATE PROCEDURE Sp_LedgerLoad_Print(IN frmdate DATE, IN COID INT, IN RefId VARCHAR(50), IN mode VARCHAR(5))
BEGIN
    DECLARE v_ref INT DEFAULT IF(TRIM(IFNULL(RefId, '')) REGEXP '^[0-9]+$', CAST(TRIM(RefId) AS UNSIGNED), 0);
    IF v_ref = 0 THEN
        SELECT v.RefId, DATE_FORMAT(v.ENTRY_DATE, '%d-%m-%Y') AS EntryDate,
               ELT(v.JModeStatus + 1, 'Payment', 'Receipt', 'Journal') AS Type, a.HEAD_NAME AS Account,
               (SELECT GROUP_CONCAT(h.HEAD_NAME ORDER BY j.J_ID SEPARATOR ', ') FROM JOUR_ENTRY j JOIN M_Header h ON h.HEAD_ID = j.HEAD_ID
                WHERE j.RefId = v.RefId AND j.Contra_J_ID IS NULL) AS Particulars,
               (SELECT SUM(j.DR) FROM JOUR_ENTRY j WHERE j.RefId = v.RefId) AS Amount,
               (SELECT GROUP_CONCAT(NULLIF(j.Narration, '') ORDER BY j.J_ID SEPARATOR ', ') FROM JOUR_ENTRY j
                WHERE j.RefId = v.RefId AND j.Contra_J_ID IS NULL) AS Narration
        FROM JOUR_VOUCHER v LEFT JOIN M_Header a ON a.HEAD_ID = v.HEAD_ID
        WHERE v.ENTRY_DATE = IFNULL(frmdate, CURDATE()) AND (COID IS NULL OR v.COID = COID)
        ORDER BY v.RefId;
    ELSE
        SELECT v.RefId, DATE_FORMAT(v.ENTRY_DATE, '%d-%m-%Y') AS EntryDate,
               ELT(v.JModeStatus + 1, 'Payment', 'Receipt', 'Journal') AS Type, a.HEAD_NAME AS Account,
               (SELECT SUM(j.DR) FROM JOUR_ENTRY j WHERE j.RefId = v.RefId) AS Amount, v.USERName AS UserName
        FROM JOUR_VOUCHER v LEFT JOIN M_Header a ON a.HEAD_ID = v.HEAD_ID WHERE v.RefId = v_ref;
        SELECT h.HEAD_NAME AS Account, j.Narration, j.DR AS Debit, j.CR AS Credit
        FROM JOUR_ENTRY j JOIN M_Header h ON h.HEAD_ID = j.HEAD_ID WHERE j.RefId = v_ref ORDER BY j.J_ID;
    END IF;
END //

DELIMITER ;
