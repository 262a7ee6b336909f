-- Procedures of the 002 report jobs: sales profit (frmSalesProfitReport), overall stock
-- (frmStockadm_rpt), pay mode report (frmpaymode_rpt) and the sales master report's home delivery
-- action. SalesMaster_rpt/AddCustomerPoint/GetLastBill are in procedures_pos.sql, ProfileLoad in
-- procedures_parties.sql, PurchaseMaster_rpt in procedures_purchase.sql.
SET sql_mode = '';
DELIMITER //

-- 002 frmSalesMasterrpt (pop-up menu Home Delivery): 1 waiting, 2 delivered.
DROP PROCEDURE IF EXISTS SetHomeDelivery //
CREATE PROCEDURE SetHomeDelivery(IN Sal_ID INT, IN HomeDelivery INT)
BEGIN
    UPDATE SalesMaster m SET m.HomeDelivery = IFNULL(HomeDelivery, 0), m.Sal_ModifiedDate = NOW()
    WHERE m.Sal_ID = Sal_ID;
END //

-- 002 frmSalesProfitReport: T0 the taxes (lookup), T1 every line sold on the active bills of the
-- days frmdate to todate at the location, with its cost (CostPrice when sold) and profit.
DROP PROCEDURE IF EXISTS SalesDetailProfit_rpt //
CREATE PROCEDURE SalesDetailProfit_rpt(IN frmdate DATETIME, IN todate DATETIME, IN COID INT, IN LID INT)
BEGIN
    SELECT t.THID, t.Taxheader FROM M_TaxHeader t ORDER BY t.THID;
    SELECT IFNULL(v.MBarcode, '') AS MBarcode, IFNULL(v.BatchCode, '') AS BatchCode, i.MaterialName,
           IFNULL(v.MaterialCategory, '') AS MaterialCategory, IFNULL(v.DesignName, '') AS DesignName,
           IFNULL(v.C_Colorname, '') AS C_Colorname, IFNULL(v.BrandName, '') AS BrandName, i.MRP AS Sal_MRP,
           i.STaxID AS Sal_TaxID, i.DiscPer AS Sal_DisPer, i.SalesRate AS Sal_SaleRate, i.Quantity AS Sal_Qty,
           i.TotalSales AS TotalAmt, m.Sal_BillNo, m.Sal_Date, i.CostPrice AS UnitCost,
           ROUND(i.CostPrice * i.Quantity, 2) AS CostTot,
           ROUND(i.TotalSales - i.CostPrice * i.Quantity, 2) AS GridColumnProfit
    FROM SalesItems i JOIN SalesMaster m ON m.Sal_ID = i.Sal_ID LEFT JOIN V_Material v ON v.M_TRID = i.M_TRID
    WHERE m.Sal_Status = 'A' AND DATE(m.Sal_Date) BETWEEN DATE(IFNULL(frmdate, CURDATE())) AND DATE(IFNULL(todate, CURDATE()))
      AND (COID IS NULL OR m.COID = COID) AND (LID IS NULL OR m.Sal_LID = LID)
    ORDER BY m.Sal_ID, i.Rno, i.Salit_ID;
END //

-- 002 frmStockadm_rpt: the stock of every barcode/batch at every location (St 'A': all), with its
-- value at sales rate (TotalAmount) and at cost (CostTotal).
DROP PROCEDURE IF EXISTS OverallStock //
CREATE PROCEDURE OverallStock(IN St VARCHAR(5))
BEGIN
    SELECT v.M_TRID, v.MBarcode, v.BatchCode, v.MaterialName, v.MaterialCategory, v.DesignName, v.C_Colorname,
           v.BrandName, v.MRPRate, v.SalesRate, v.PurchaseRate AS CostPrice, s.S_Quantity,
           IFNULL(l.LocationName, '') AS LocationName,
           ROUND(s.S_Quantity * v.SalesRate, 2) AS TotalAmount, ROUND(s.S_Quantity * v.PurchaseRate, 2) AS CostTotal
    FROM M_Stock s JOIN V_Material v ON v.M_TRID = s.M_TRID LEFT JOIN M_Location l ON l.LID = s.LID
    WHERE IFNULL(St, 'A') = 'A' OR v.Status = St
    ORDER BY v.MaterialName, v.MBarcode, s.LID;
END //

-- 002 frmpaymode_rpt: one row per bill and pay mode with the amount paid, for the active bills of
-- the days frmdate to todate (counter given: only that machine's bills).
DROP PROCEDURE IF EXISTS Paymode_rpt //
CREATE PROCEDURE Paymode_rpt(IN frmdate DATETIME, IN todate DATETIME, IN counter VARCHAR(100))
BEGIN
    SELECT m.Sal_ID, m.Sal_BillNo, m.Sal_Date, m.Sa_NoItem, m.Sal_Qty, m.Sal_TotAmt, m.Sal_DisPer, m.Sal_NetAmt,
           m.Sal_SYS, m.Sal_ModifiedDate,
           IFNULL((SELECT h.HEAD_NAME FROM M_Header h WHERE h.HEAD_Code = m.H_Code LIMIT 1), 'Cash') AS HEAD_NAME,
           pm.PaymodeType AS PayModeType, p.Amount, IFNULL(st.St_StaffName, '') AS St_StaffName
    FROM SalesPayment p JOIN SalesMaster m ON m.Sal_ID = p.Sal_ID JOIN M_Paymode pm ON pm.PMO_ID = p.PMO_ID
    LEFT JOIN M_Staff st ON st.St_ID = m.Sal_UserID
    WHERE m.Sal_Status = 'A' AND DATE(m.Sal_Date) BETWEEN DATE(IFNULL(frmdate, CURDATE())) AND DATE(IFNULL(todate, CURDATE()))
      AND (counter IS NULL OR m.Sal_SYS = counter)
    ORDER BY m.Sal_ID, p.SP_ID;
END //

DELIMITER ;
