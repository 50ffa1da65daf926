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
DELIMITER //
CREATE OR REPLACE PACKAGE PK_INVT_INVENTORIES AS
  FUNCTION getLocations2(p_expression IN VARCHAR2, p_depot_id IN NUMBER) RETURN LONGTEXT;
  PROCEDURE TIN_INVTASKLINES_CREATE_ALL(p_inventory_task_id IN NUMBER, p_location_type IN VARCHAR2, p_locations IN VARCHAR2,
                                        p_created_by IN VARCHAR2, p_returnvalue OUT NUMBER, p_msg OUT VARCHAR2);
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
END;
//
DELIMITER ;
