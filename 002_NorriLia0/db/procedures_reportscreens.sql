-- Procedures of the 002 report screens the menus open: ledger report, day book, journal
-- report, trial balance, sales report, sales summary, customer bill report, stock report, purchase
-- summary and ageing stock. They only read what the accounts, POS and purchase jobs save.
SET sql_mode = '';
DELIMITER //

-- The lines of a ledger head as its balance (Acc_HeadBalance) counts them: the voucher lines, and
-- the bills sold to it on credit (debit) or bought from it on credit (credit, V_AccBill), a return
-- on the other side. Kind 0 bills, 1 voucher lines; LineID orders lines of one day.
CREATE OR REPLACE VIEW V_AccLine AS
SELECT j.HEAD_ID, j.ENTRY_DATE, CAST(j.RefId AS CHAR(50)) AS RefId,
       ELT(v.JModeStatus + 1, 'Payment', 'Receipt', 'Journal') AS VoucherType, j.DESCRIP, j.DR, j.CR,
       1 AS Kind, j.J_ID AS LineID, j.COID
FROM JOUR_ENTRY j LEFT JOIN JOUR_VOUCHER v ON v.RefId = j.RefId
UNION ALL
SELECT b.HEAD_ID, b.Billdate, b.Billno, IF(b.jstatus = 1, 'Sales', 'Purchase'),
       CONCAT(IF(b.jstatus = 1, 'Credit sale ', 'Credit purchase '), b.Billno),
       GREATEST(IF(b.jstatus = 1, b.CreditAmt, -b.CreditAmt), 0), GREATEST(IF(b.jstatus = 1, -b.CreditAmt, b.CreditAmt), 0),
       0, b.B_id, b.COID
FROM V_AccBill b //

-- 002 frmLedgerReport: the lines of one ledger head (V_AccLine) dated frmdate to todate, after an
-- opening row (the head's opening AMOUNT with its lines before frmdate, when not nil), with the
-- running balance (Balance and its side DrCr).
DROP PROCEDURE IF EXISTS LedgerReport_rpt //
CREATE PROCEDURE LedgerReport_rpt(IN HEAD_ID INT, IN frmdate DATETIME, IN todate DATETIME, IN COID INT)
BEGIN
    DECLARE vFrom DATE DEFAULT DATE(IFNULL(frmdate, CURDATE()));
    DECLARE vOpen DECIMAL(18,2) DEFAULT 0;
    SELECT IF(h.DR_CR = 'CR', -h.AMOUNT, h.AMOUNT) INTO vOpen FROM M_Header h WHERE h.HEAD_ID = HEAD_ID;
    SET vOpen = IFNULL(vOpen, 0) + (SELECT IFNULL(SUM(j.DR - j.CR), 0) FROM V_AccLine j
        WHERE j.HEAD_ID = HEAD_ID AND j.ENTRY_DATE < vFrom AND (COID IS NULL OR j.COID = COID));
    SELECT x.ENTRY_DATE, x.RefId, x.VoucherType, x.DESCRIP, x.DR, x.CR,
           ABS(SUM(x.DR - x.CR) OVER (ORDER BY x.Sort, x.ENTRY_DATE, x.Kind, x.J_ID)) AS Balance,
           IF(SUM(x.DR - x.CR) OVER (ORDER BY x.Sort, x.ENTRY_DATE, x.Kind, x.J_ID) < 0, 'Cr', 'Dr') AS DrCr
    FROM (SELECT 0 AS Sort, vFrom AS ENTRY_DATE, NULL AS RefId, '' AS VoucherType, 'Opening Balance' AS DESCRIP,
                 GREATEST(vOpen, 0) AS DR, GREATEST(-vOpen, 0) AS CR, 0 AS Kind, 0 AS J_ID
          FROM DUAL WHERE vOpen <> 0
          UNION ALL
          SELECT 1, j.ENTRY_DATE, j.RefId, j.VoucherType, j.DESCRIP, j.DR, j.CR, j.Kind, j.LineID
          FROM V_AccLine j
          WHERE j.HEAD_ID = HEAD_ID AND j.ENTRY_DATE BETWEEN vFrom AND DATE(IFNULL(todate, CURDATE()))
            AND (COID IS NULL OR j.COID = COID)) x
    ORDER BY x.Sort, x.ENTRY_DATE, x.Kind, x.J_ID;
END //

-- 002 DaybookReport (JModeStatus NULL: every voucher) and frmJournalRpt (JModeStatus 2: journals):
-- the lines of the vouchers dated frmdate to todate, voucher by voucher.
DROP PROCEDURE IF EXISTS Daybook_rpt //
CREATE PROCEDURE Daybook_rpt(IN frmdate DATETIME, IN todate DATETIME, IN COID INT, IN JModeStatus INT)
BEGIN
    SELECT v.ENTRY_DATE, v.RefId, ELT(v.JModeStatus + 1, 'Payment', 'Receipt', 'Journal') AS VoucherType,
           IFNULL(h.HEAD_NAME, '') AS HEAD_NAME, j.DESCRIP, j.DR, j.CR
    FROM JOUR_VOUCHER v JOIN JOUR_ENTRY j ON j.RefId = v.RefId LEFT JOIN M_Header h ON h.HEAD_ID = j.HEAD_ID
    WHERE v.ENTRY_DATE BETWEEN DATE(IFNULL(frmdate, CURDATE())) AND DATE(IFNULL(todate, CURDATE()))
      AND (COID IS NULL OR v.COID = COID) AND (JModeStatus IS NULL OR v.JModeStatus = JModeStatus)
    ORDER BY v.ENTRY_DATE, v.RefId, IFNULL(j.Contra_J_ID, j.J_ID), j.J_ID;
END //

-- 002 frmtrailbalance: each ledger head's debit and credit totals up to todate (its opening AMOUNT
-- on its side and its lines, V_AccLine); heads with neither are left out. The other side of the
-- credit bills counted on the parties' heads stands on one row each: Credit Sales (credit, a return
-- debit) and Credit Purchases (debit, a return credit).
DROP PROCEDURE IF EXISTS TrialBalance_rpt //
CREATE PROCEDURE TrialBalance_rpt(IN todate DATETIME, IN COID INT)
BEGIN
    SELECT h.HEAD_ID, h.HEAD_NAME, IFNULL(h.HEAD_GROUP, '') AS HEAD_GROUP,
           IF(h.DR_CR = 'CR', 0, h.AMOUNT) + IFNULL(SUM(j.DR), 0) AS Debit,
           IF(h.DR_CR = 'CR', h.AMOUNT, 0) + IFNULL(SUM(j.CR), 0) AS Credit
    FROM M_Header h
    LEFT JOIN V_AccLine j ON j.HEAD_ID = h.HEAD_ID AND j.ENTRY_DATE <= DATE(IFNULL(todate, CURDATE()))
        AND (COID IS NULL OR j.COID = COID)
    WHERE COID IS NULL OR h.COID = COID
    GROUP BY h.HEAD_ID, h.HEAD_NAME, h.HEAD_GROUP, h.AMOUNT, h.DR_CR
    HAVING Debit <> 0 OR Credit <> 0
    UNION ALL
    SELECT NULL, IF(j.VoucherType = 'Sales', 'Credit Sales', 'Credit Purchases'), '', SUM(j.CR), SUM(j.DR)
    FROM V_AccLine j
    WHERE j.Kind = 0 AND j.ENTRY_DATE <= DATE(IFNULL(todate, CURDATE())) AND (COID IS NULL OR j.COID = COID)
    GROUP BY j.VoucherType
    ORDER BY HEAD_NAME, HEAD_ID;
END //

-- 002 frmSalesDetail_rpt: the lines of the active bills dated frmdate to todate at the location.
DROP PROCEDURE IF EXISTS SalesDetail_rpt //
CREATE PROCEDURE SalesDetail_rpt(IN frmdate DATETIME, IN todate DATETIME, IN COID INT, IN LID INT)
BEGIN
    SELECT m.Sal_BillNo, m.Sal_Date, IFNULL(v.MBarcode, '') AS MBarcode, i.MaterialName, i.Quantity, i.SalesRate,
           i.TotalDisValue, i.TotalTaxValue, i.TotalSales
    FROM SalesItems i JOIN SalesMaster m ON m.Sal_ID = i.Sal_ID LEFT JOIN V_Material v ON v.M_TRID = i.M_TRID
    WHERE m.Sal_Status = 'A' AND DATE(m.Sal_Date) BETWEEN DATE(IFNULL(frmdate, CURDATE())) AND DATE(IFNULL(todate, CURDATE()))
      AND (COID IS NULL OR m.COID = COID) AND (LID IS NULL OR m.Sal_LID = LID)
    ORDER BY m.Sal_Date, m.Sal_ID, i.Rno, i.Salit_ID;
END //

-- 002 frmSalesstocksummarys: quantity and amount sold per material on the active bills dated
-- frmdate to todate at the location.
DROP PROCEDURE IF EXISTS SalesSummary_rpt //
CREATE PROCEDURE SalesSummary_rpt(IN frmdate DATETIME, IN todate DATETIME, IN COID INT, IN LID INT)
BEGIN
    SELECT IFNULL(v.MaterialName, i.MaterialName) AS MaterialName, SUM(i.Quantity) AS Quantity, SUM(i.TotalSales) AS Amount
    FROM SalesItems i JOIN SalesMaster m ON m.Sal_ID = i.Sal_ID LEFT JOIN V_Material v ON v.M_TRID = i.M_TRID
    WHERE m.Sal_Status = 'A' AND DATE(m.Sal_Date) BETWEEN DATE(IFNULL(frmdate, CURDATE())) AND DATE(IFNULL(todate, CURDATE()))
      AND (COID IS NULL OR m.COID = COID) AND (LID IS NULL OR m.Sal_LID = LID)
    GROUP BY IFNULL(v.MaterialName, i.MaterialName)
    ORDER BY MaterialName;
END //

-- 002 frmCustomerSales_rpt: the active bills of the customer (H_Code its code) dated frmdate to todate.
DROP PROCEDURE IF EXISTS CustomerSales_rpt //
CREATE PROCEDURE CustomerSales_rpt(IN H_Code VARCHAR(50), IN frmdate DATETIME, IN todate DATETIME, IN COID INT)
BEGIN
    SELECT m.Sal_BillNo, m.Sal_Date, m.Sal_Qty, m.Sal_NetAmt, m.Paymodetxt
    FROM SalesMaster m
    WHERE m.Sal_Status = 'A' AND m.H_Code = H_Code
      AND DATE(m.Sal_Date) BETWEEN DATE(IFNULL(frmdate, CURDATE())) AND DATE(IFNULL(todate, CURDATE()))
      AND (COID IS NULL OR m.COID = COID)
    ORDER BY m.Sal_Date, m.Sal_ID;
END //

-- 002 frmStock_rpt: the stock of each barcode/batch at each location of the company.
DROP PROCEDURE IF EXISTS Stock_rpt //
CREATE PROCEDURE Stock_rpt(IN COID INT)
BEGIN
    SELECT v.MBarcode, v.MaterialName, l.LocationName, s.S_Quantity
    FROM M_Stock s JOIN V_Material v ON v.M_TRID = s.M_TRID JOIN M_Location l ON l.LID = s.LID
    WHERE COID IS NULL OR l.COID = COID
    ORDER BY v.MaterialName, v.MBarcode, l.LocationName;
END //

-- 002 frmPurchaseReportDetail: the lines of the company's purchases and returns dated frmdate to todate.
DROP PROCEDURE IF EXISTS PurchaseDetail_rpt //
CREATE PROCEDURE PurchaseDetail_rpt(IN frmdate DATETIME, IN todate DATETIME, IN COID INT)
BEGIN
    SELECT p.GRNNo, p.GRNDate, p.BillNo, IFNULL(s.C_CompanyName, '') AS C_CompanyName,
           IF(p.PM_Type = 'R', 'Purchase Return', 'Purchase') AS PurchaseType, IFNULL(v.MBarcode, '') AS MBarcode,
           IFNULL(v.MaterialName, '') AS MaterialName, e.Quantity, e.FreeQty, e.PRate, e.TotalPurchase
    FROM PurchaseEntry e JOIN PurchaseMaster p ON p.PM_ID = e.PM_ID
    LEFT JOIN M_Supplier s ON s.S_ID = p.S_ID LEFT JOIN V_Material v ON v.M_TRID = e.M_TRID
    WHERE p.GRNDate BETWEEN DATE(IFNULL(frmdate, CURDATE())) AND DATE(IFNULL(todate, CURDATE()))
      AND (COID IS NULL OR p.COID = COID)
    ORDER BY p.GRNDate, p.PM_ID, e.PE_ID;
END //

-- 002 frmdeadstock: the barcodes/batches in stock (all locations) not sold on an active bill since
-- frmdate, with the date they were last sold (NULL: never).
DROP PROCEDURE IF EXISTS DeadStock_rpt //
CREATE PROCEDURE DeadStock_rpt(IN frmdate DATETIME)
BEGIN
    SELECT v.MBarcode, v.MaterialName, s.Stock, ls.LastSaleDate
    FROM (SELECT k.M_TRID, SUM(k.S_Quantity) AS Stock FROM M_Stock k GROUP BY k.M_TRID HAVING SUM(k.S_Quantity) > 0) s
    JOIN V_Material v ON v.M_TRID = s.M_TRID
    LEFT JOIN (SELECT i.M_TRID, MAX(m.Sal_Date) AS LastSaleDate FROM SalesItems i JOIN SalesMaster m ON m.Sal_ID = i.Sal_ID
               WHERE m.Sal_Status = 'A' AND i.Quantity > 0 GROUP BY i.M_TRID) ls ON ls.M_TRID = s.M_TRID
    WHERE ls.LastSaleDate IS NULL OR DATE(ls.LastSaleDate) < DATE(IFNULL(frmdate, CURDATE()))
    ORDER BY ls.LastSaleDate, v.MaterialName;
END //

DELIMITER ;
