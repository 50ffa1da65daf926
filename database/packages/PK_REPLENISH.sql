SET sql_mode=ORACLE;
-- PK_REPLENISH: 006 SWMAINTENANCE (MaintenanceContext) item master: the rack positions an item is replenished in (TIN_REPLENISH_LOCATIONS),
-- a position given by its code in the depot. Each procedure answers p_msg 'EXIT_SUCCESS', or why it did nothing.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_REPLENISH AS
  PROCEDURE SP_TIN_REPLENISH_LOC_CREATE(p_rpl_owner_id IN NUMBER, p_rpl_depot_id IN NUMBER, p_location IN VARCHAR2, p_mai_id IN NUMBER, p_stock_min IN NUMBER, p_stock_max IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_rpl_id IN OUT NUMBER);
  PROCEDURE SP_TIN_REPLENISH_LOC_UPDATE(p_rpl_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_location IN VARCHAR2, p_rpl_stock_min IN NUMBER, p_rpl_stock_max IN NUMBER);
  PROCEDURE SP_TIN_REPLENISH_LOC_DELETE(p_rpl_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_REPLENISH AS
  PROCEDURE SP_TIN_REPLENISH_LOC_CREATE(p_rpl_owner_id IN NUMBER, p_rpl_depot_id IN NUMBER, p_location IN VARCHAR2, p_mai_id IN NUMBER, p_stock_min IN NUMBER, p_stock_max IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_rpl_id IN OUT NUMBER) AS
    v_location NUMBER;
  BEGIN
    SELECT MAX(RCP_ID) INTO v_location FROM VLY_RACK_POSITIONS_VO1 WHERE SEC_DEPOT_ID = p_rpl_depot_id AND RCP_CODE = p_location AND RCP_DELETED = 'N';
    IF v_location IS NULL THEN
      p_msg := 'La ubicación ' || p_location || ' no existe';
      RETURN;
    END IF;
    INSERT INTO TIN_REPLENISH_LOCATIONS (RPL_OWNER_ID, RPL_DEPOT_ID, RPL_LOCATION_ID, RPL_ITEM_ID, RPL_STOCK_MIN, RPL_STOCK_MAX, RPL_CREATED_BY, RPL_MODIFIED_BY)
    VALUES (p_rpl_owner_id, p_rpl_depot_id, v_location, p_mai_id, NVL(p_stock_min, 0), NVL(p_stock_max, 0), p_username, p_username);
    p_rpl_id := LAST_INSERT_ID();
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TIN_REPLENISH_LOC_UPDATE(p_rpl_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_location IN VARCHAR2, p_rpl_stock_min IN NUMBER, p_rpl_stock_max IN NUMBER) AS
    v_location NUMBER;
  BEGIN
    SELECT MAX(p.RCP_ID) INTO v_location FROM VLY_RACK_POSITIONS_VO1 p JOIN TIN_REPLENISH_LOCATIONS r ON r.RPL_ID = p_rpl_id
     WHERE p.SEC_DEPOT_ID = r.RPL_DEPOT_ID AND p.RCP_CODE = p_location AND p.RCP_DELETED = 'N';
    IF v_location IS NULL THEN
      p_msg := 'La ubicación ' || p_location || ' no existe';
      RETURN;
    END IF;
    UPDATE TIN_REPLENISH_LOCATIONS SET RPL_LOCATION_ID = v_location, RPL_STOCK_MIN = NVL(p_rpl_stock_min, 0), RPL_STOCK_MAX = NVL(p_rpl_stock_max, 0),
           RPL_MODIFIED_BY = p_username, RPL_MODIFIED_ON = SYSDATE, RPL_VERSION = RPL_VERSION + 1
     WHERE RPL_ID = p_rpl_id AND RPL_DELETED = 'N';
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TIN_REPLENISH_LOC_DELETE(p_rpl_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TIN_REPLENISH_LOCATIONS SET RPL_DELETED = 'Y', RPL_MODIFIED_BY = p_username, RPL_MODIFIED_ON = SYSDATE, RPL_VERSION = RPL_VERSION + 1
     WHERE RPL_ID = p_rpl_id AND RPL_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La ubicación de reabastecimiento no existe' ELSE 'EXIT_SUCCESS' END;
  END;
END;
//
DELIMITER ;
