-- Procedures of the POS device and shop-floor windows: Price Stock Update (frmstockpriceupdate).
SET sql_mode = '';
DELIMITER //

-- 002 frmstockpriceupdate Save: the material's new selling rate and MRP, which the next POS line
-- takes (GetMeterial). The stock is saved by PhyicalStockAdd.
DROP PROCEDURE IF EXISTS Material_PriceUpdate //
CREATE PROCEDURE Material_PriceUpdate(IN M_TRID INT, IN SalesRate DECIMAL(18,2), IN MRPRate DECIMAL(18,2))
BEGIN
    UPDATE M_MaterialTR t SET t.SalesRate = IFNULL(SalesRate, 0), t.MRPRate = IFNULL(MRPRate, 0)
    WHERE t.M_TRID = M_TRID;
END //

DELIMITER ;
