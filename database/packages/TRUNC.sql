SET sql_mode=ORACLE;
-- TRUNC: Oracle's TRUNC(date), which MariaDB 10.11 lacks: the date at 00:00 (010's report SQL:
-- VinLpnMaterialTransactionDao, VinLpnInventoryDao, VobPackingOrdersDao).
DELIMITER //
CREATE OR REPLACE FUNCTION TRUNC(p_date IN DATE) RETURN DATE AS
BEGIN
  RETURN TIMESTAMP(DATE(p_date));
END;
//
DELIMITER ;
