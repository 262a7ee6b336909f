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

DELIMITER ;
