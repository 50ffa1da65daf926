SET sql_mode=ORACLE;
-- PK_INVT_INVENTORIES: physical inventories (count tasks) of 002.
-- getLocations2 gives the rack positions of the depot that an expression "lanes;columns;heights;depths"
-- picks: lanes is a comma list of lane codes, the others a number or a range "from-to"; an empty
-- part picks all (e.g. "PA,PB;1-20;10;" = lanes PA and PB, columns 1 to 20, height 10, any depth).
-- The program reads it as TABLE(...) with columns LOCATION_ID and LOCATION_CODE: MariaDB has no
-- collection types, so the function returns them as a JSON array of objects, sorted by code.
-- TIN_INVTASKLINES_CREATE_ALL adds to a count order (TIN_INVENTORY_TASKS) a line for each location of
-- p_locations (comma separated ids of type p_location_type, 'U' = rack position), with the quantity the
-- LPNs there hold; a location already in an order of the same inventory and count is left out. It answers
-- in p_returnvalue how many lines it made and in p_msg 'EXIT_SUCCESS', or why it made none.
-- TIN_INVENTORIES_CLOSE_ADJUST closes the inventory (CE, end date) and sets the stock of each location it
-- counted to that location's last count: the counted line of the highest count number that has a quantity.
-- A count is of a location, not of an item, so the difference between that count and what the live LPN
-- lines there hold now is a gain added to the location's first line (lowest LPI_ID), or a loss taken from
-- its lines in LPI_ID order, a line left at 0 deleted (as SP_TRANSFER2 does). Every location is checked
-- first: one counted above 0 that holds no line has no item to take the gain, and then nothing is done.
-- It answers in p_returnvalue how many locations changed and in p_msg 'EXIT_SUCCESS', or why nothing was done.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_INVT_INVENTORIES AS
  FUNCTION getLocations2(p_expression IN VARCHAR2, p_depot_id IN NUMBER) RETURN LONGTEXT;
  PROCEDURE TIN_INVTASKLINES_CREATE_ALL(p_inventory_task_id IN NUMBER, p_location_type IN VARCHAR2, p_locations IN VARCHAR2,
                                        p_created_by IN VARCHAR2, p_returnvalue OUT NUMBER, p_msg OUT VARCHAR2);
  PROCEDURE TIN_INVENTORIES_CLOSE_ADJUST(p_inventory_id IN NUMBER, p_username IN VARCHAR2, p_returnvalue OUT NUMBER, p_msg OUT VARCHAR2);
  PROCEDURE SP_INVT_CYCLE_COUNTING_CREATE(p_icc_item_id IN NUMBER, p_icc_frecuency IN VARCHAR2, p_icc_interval IN NUMBER, p_icc_start_date IN DATE, p_icc_end_date IN DATE,
                                          p_icc_usertask IN VARCHAR2, p_icc_alert IN VARCHAR2, p_username IN VARCHAR2, p_icc_id IN OUT NUMBER, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_INVT_CYCLE_COUNTING_UPDATE(p_icc_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_icc_item_id IN NUMBER, p_icc_frecuency IN VARCHAR2, p_icc_interval IN NUMBER,
                                          p_icc_start_date IN DATE, p_icc_end_date IN DATE, p_icc_usertask IN VARCHAR2, p_icc_alert IN VARCHAR2);
  PROCEDURE SP_INVT_CYCLE_COUNTING_DELETE(p_icc_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_INVT_INVENTORIES AS
  FUNCTION RangeFrom(p_part IN VARCHAR2) RETURN NUMBER AS
  BEGIN
    RETURN CASE WHEN TRIM(p_part) IS NULL THEN NULL ELSE CAST(SUBSTRING_INDEX(p_part, '-', 1) AS SIGNED) END;
  END;
  FUNCTION RangeTo(p_part IN VARCHAR2) RETURN NUMBER AS
  BEGIN
    RETURN CASE WHEN TRIM(p_part) IS NULL THEN NULL ELSE CAST(SUBSTRING_INDEX(p_part, '-', -1) AS SIGNED) END;
  END;
  FUNCTION getLocations2(p_expression IN VARCHAR2, p_depot_id IN NUMBER) RETURN LONGTEXT AS
    v_expr VARCHAR2(4000) := NVL(p_expression, '') || ';;;;';
    v_lanes VARCHAR2(4000) := REPLACE(SUBSTRING_INDEX(v_expr, ';', 1), ' ', '');
    v_cols VARCHAR2(100) := SUBSTRING_INDEX(SUBSTRING_INDEX(v_expr, ';', 2), ';', -1);
    v_heights VARCHAR2(100) := SUBSTRING_INDEX(SUBSTRING_INDEX(v_expr, ';', 3), ';', -1);
    v_depths VARCHAR2(100) := SUBSTRING_INDEX(SUBSTRING_INDEX(v_expr, ';', 4), ';', -1);
    v_result LONGTEXT;
  BEGIN
    SELECT JSON_ARRAYAGG(JSON_OBJECT('LOCATION_ID', r.RCP_ID, 'LOCATION_CODE', r.RCP_CODE) ORDER BY r.RCP_CODE)
      INTO v_result
      FROM TLY_RACK_POSITIONS r
      JOIN TLY_LANES n ON n.LAN_ID = r.RCP_LANE_ID
      JOIN TLY_SECTIONS s ON s.SEC_ID = n.LAN_SECTION_ID
     WHERE s.SEC_DEPOT_ID = p_depot_id AND r.RCP_DELETED = 'N'
       AND (v_lanes IS NULL OR FIND_IN_SET(n.LAN_CODE, v_lanes) > 0)
       AND (RangeFrom(v_cols) IS NULL OR r.RCP_COLUMN BETWEEN RangeFrom(v_cols) AND RangeTo(v_cols))
       AND (RangeFrom(v_heights) IS NULL OR r.RCP_HEIGHT BETWEEN RangeFrom(v_heights) AND RangeTo(v_heights))
       AND (RangeFrom(v_depths) IS NULL OR r.RCP_DEPTH BETWEEN RangeFrom(v_depths) AND RangeTo(v_depths));
    RETURN NVL(v_result, '[]');
  END;
  PROCEDURE TIN_INVTASKLINES_CREATE_ALL(p_inventory_task_id IN NUMBER, p_location_type IN VARCHAR2, p_locations IN VARCHAR2,
                                        p_created_by IN VARCHAR2, p_returnvalue OUT NUMBER, p_msg OUT VARCHAR2) AS
    v_inventory_id NUMBER;
    v_count NUMBER;
    v_state VARCHAR2(2);
  BEGIN
    p_returnvalue := 0;
    SELECT MAX(t.INVT_TASK_INVENTORY_ID), MAX(t.INVT_TASK_COUNT), MAX(i.INVT_STATE)
      INTO v_inventory_id, v_count, v_state
      FROM TIN_INVENTORY_TASKS t JOIN TIN_INVENTORIES i ON i.INVT_ID = t.INVT_TASK_INVENTORY_ID
     WHERE t.INVT_TASK_ID = p_inventory_task_id AND t.INVT_TASK_DELETED = 'N';
    IF v_inventory_id IS NULL THEN
      p_msg := 'La orden de inventario no existe';
      RETURN;
    END IF;
    IF v_state = 'CE' THEN
      p_msg := 'El inventario está cerrado';
      RETURN;
    END IF;
    INSERT INTO TIN_INVTASKLINES (ITL_TASK_ID, ITL_LOCATION_TYPE, ITL_LOCATION_ID, ITL_QTY_SYSTEM, ITL_CREATED_BY)
    SELECT p_inventory_task_id, p_location_type, r.RCP_ID,
           (SELECT NVL(SUM(i.LPI_QTY), 0) FROM TIN_LPNS p JOIN TIN_LPNITEMS i ON i.LPI_LPN_ID = p.LPN_ID AND i.LPI_DELETED = 'N'
             WHERE p.LPN_LOCATION_TYPE = p_location_type AND p.LPN_LOCATION_ID = r.RCP_ID AND p.LPN_DELETED = 'N'),
           p_created_by
      FROM TLY_RACK_POSITIONS r
     WHERE FIND_IN_SET(r.RCP_ID, REPLACE(p_locations, ' ', '')) > 0
       AND NOT EXISTS (SELECT 1 FROM TIN_INVTASKLINES l JOIN TIN_INVENTORY_TASKS t ON t.INVT_TASK_ID = l.ITL_TASK_ID
                        WHERE t.INVT_TASK_INVENTORY_ID = v_inventory_id AND t.INVT_TASK_COUNT = v_count AND t.INVT_TASK_DELETED = 'N'
                          AND l.ITL_LOCATION_TYPE = p_location_type AND l.ITL_LOCATION_ID = r.RCP_ID);
    p_returnvalue := ROW_COUNT();
    IF p_returnvalue = 0 THEN
      p_msg := 'Las ubicaciones ya están en otra orden de este conteo';
      RETURN;
    END IF;
    p_msg := 'EXIT_SUCCESS';
  END;
  PROCEDURE TIN_INVENTORIES_CLOSE_ADJUST(p_inventory_id IN NUMBER, p_username IN VARCHAR2, p_returnvalue OUT NUMBER, p_msg OUT VARCHAR2) AS
    CURSOR c_counts IS
      SELECT l.ITL_LOCATION_TYPE, l.ITL_LOCATION_ID, l.ITL_QTY_COUNTED, r.RCP_CODE
        FROM TIN_INVTASKLINES l
        JOIN TIN_INVENTORY_TASKS t ON t.INVT_TASK_ID = l.ITL_TASK_ID AND t.INVT_TASK_DELETED = 'N'
        JOIN TLY_RACK_POSITIONS r ON r.RCP_ID = l.ITL_LOCATION_ID
       WHERE t.INVT_TASK_INVENTORY_ID = p_inventory_id AND l.ITL_QTY_COUNTED IS NOT NULL
         AND t.INVT_TASK_COUNT = (SELECT MAX(t2.INVT_TASK_COUNT) FROM TIN_INVTASKLINES l2
                                    JOIN TIN_INVENTORY_TASKS t2 ON t2.INVT_TASK_ID = l2.ITL_TASK_ID AND t2.INVT_TASK_DELETED = 'N'
                                   WHERE t2.INVT_TASK_INVENTORY_ID = p_inventory_id AND l2.ITL_QTY_COUNTED IS NOT NULL
                                     AND l2.ITL_LOCATION_TYPE = l.ITL_LOCATION_TYPE AND l2.ITL_LOCATION_ID = l.ITL_LOCATION_ID);
    v_state VARCHAR2(2);
    v_held DECIMAL(18,6);
    v_first NUMBER;
    v_rest DECIMAL(18,6);
    v_take DECIMAL(18,6);
  BEGIN
    p_returnvalue := 0;
    SELECT MAX(INVT_STATE) INTO v_state FROM TIN_INVENTORIES WHERE INVT_ID = p_inventory_id AND INVT_DELETED = 'N';
    IF v_state IS NULL THEN
      p_msg := 'El inventario no existe';
      RETURN;
    END IF;
    IF v_state = 'CE' THEN
      p_msg := 'El inventario está cerrado';
      RETURN;
    END IF;
    FOR v_pass IN 1 .. 2 LOOP
      FOR c IN c_counts LOOP
        SELECT NVL(SUM(i.LPI_QTY), 0), MIN(i.LPI_ID) INTO v_held, v_first
          FROM TIN_LPNS p JOIN TIN_LPNITEMS i ON i.LPI_LPN_ID = p.LPN_ID AND i.LPI_DELETED = 'N'
         WHERE p.LPN_LOCATION_TYPE = c.ITL_LOCATION_TYPE AND p.LPN_LOCATION_ID = c.ITL_LOCATION_ID AND p.LPN_DELETED = 'N';
        IF v_pass = 1 AND v_first IS NULL AND c.ITL_QTY_COUNTED > 0 THEN
          p_msg := 'La ubicación ' || c.RCP_CODE || ' no tiene líneas donde ajustar el conteo';
          RETURN;
        END IF;
        IF v_pass = 2 AND c.ITL_QTY_COUNTED > v_held THEN
          UPDATE TIN_LPNITEMS SET LPI_QTY = LPI_QTY + (c.ITL_QTY_COUNTED - v_held), LPI_MODIFIED_BY = p_username,
                 LPI_MODIFIED_ON = SYSDATE, LPI_VERSION = LPI_VERSION + 1
           WHERE LPI_ID = v_first;
          p_returnvalue := p_returnvalue + 1;
        ELSIF v_pass = 2 AND c.ITL_QTY_COUNTED < v_held THEN
          v_rest := v_held - c.ITL_QTY_COUNTED;
          FOR i IN (SELECT i.LPI_ID, i.LPI_QTY FROM TIN_LPNS p JOIN TIN_LPNITEMS i ON i.LPI_LPN_ID = p.LPN_ID AND i.LPI_DELETED = 'N'
                     WHERE p.LPN_LOCATION_TYPE = c.ITL_LOCATION_TYPE AND p.LPN_LOCATION_ID = c.ITL_LOCATION_ID AND p.LPN_DELETED = 'N'
                     ORDER BY i.LPI_ID) LOOP
            EXIT WHEN v_rest <= 0;
            v_take := LEAST(i.LPI_QTY, v_rest);
            UPDATE TIN_LPNITEMS
               SET LPI_DELETED = CASE WHEN LPI_QTY - v_take = 0 THEN 'Y' ELSE 'N' END, LPI_QTY = LPI_QTY - v_take,
                   LPI_MODIFIED_BY = p_username, LPI_MODIFIED_ON = SYSDATE, LPI_VERSION = LPI_VERSION + 1
             WHERE LPI_ID = i.LPI_ID;
            v_rest := v_rest - v_take;
          END LOOP;
          p_returnvalue := p_returnvalue + 1;
        END IF;
      END LOOP;
    END LOOP;
    UPDATE TIN_INVENTORIES SET INVT_STATE = 'CE', INVT_DATE_END = SYSDATE, INVT_MODIFIED_BY = p_username, INVT_MODIFIED_ON = SYSDATE,
           INVT_VERSION = INVT_VERSION + 1
     WHERE INVT_ID = p_inventory_id;
    p_msg := 'EXIT_SUCCESS';
  END;
  -- 006 item master: an item's cycle-count schedules (TMT_ITEM_CYCLE_COUNTING), 'EXIT_SUCCESS' or why not.
  PROCEDURE SP_INVT_CYCLE_COUNTING_CREATE(p_icc_item_id IN NUMBER, p_icc_frecuency IN VARCHAR2, p_icc_interval IN NUMBER, p_icc_start_date IN DATE, p_icc_end_date IN DATE,
                                          p_icc_usertask IN VARCHAR2, p_icc_alert IN VARCHAR2, p_username IN VARCHAR2, p_icc_id IN OUT NUMBER, p_msg IN OUT VARCHAR2) AS
  BEGIN
    INSERT INTO TMT_ITEM_CYCLE_COUNTING (ICC_ITEM_ID, ICC_FRECUENCY, ICC_INTERVAL, ICC_START_DATE, ICC_END_DATE, ICC_USERTASK, ICC_ALERT, ICC_CREATED_BY, ICC_MODIFIED_BY)
    VALUES (p_icc_item_id, p_icc_frecuency, p_icc_interval, p_icc_start_date, p_icc_end_date, p_icc_usertask, p_icc_alert, p_username, p_username);
    p_icc_id := LAST_INSERT_ID();
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_INVT_CYCLE_COUNTING_UPDATE(p_icc_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_icc_item_id IN NUMBER, p_icc_frecuency IN VARCHAR2, p_icc_interval IN NUMBER,
                                          p_icc_start_date IN DATE, p_icc_end_date IN DATE, p_icc_usertask IN VARCHAR2, p_icc_alert IN VARCHAR2) AS
  BEGIN
    UPDATE TMT_ITEM_CYCLE_COUNTING SET ICC_ITEM_ID = p_icc_item_id, ICC_FRECUENCY = p_icc_frecuency, ICC_INTERVAL = p_icc_interval, ICC_START_DATE = p_icc_start_date,
           ICC_END_DATE = p_icc_end_date, ICC_USERTASK = p_icc_usertask, ICC_ALERT = p_icc_alert, ICC_MODIFIED_BY = p_username, ICC_MODIFIED_ON = SYSDATE
     WHERE ICC_ID = p_icc_id AND ICC_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El conteo cíclico no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_INVT_CYCLE_COUNTING_DELETE(p_icc_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_ITEM_CYCLE_COUNTING SET ICC_DELETED = 'Y', ICC_MODIFIED_BY = p_username, ICC_MODIFIED_ON = SYSDATE WHERE ICC_ID = p_icc_id AND ICC_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El conteo cíclico no existe' ELSE 'EXIT_SUCCESS' END;
  END;
END;
//
DELIMITER ;
