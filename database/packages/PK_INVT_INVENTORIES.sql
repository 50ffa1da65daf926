SET sql_mode=ORACLE;
-- PK_INVT_INVENTORIES: physical inventories (count tasks) of 002.
-- getLocations2 gives the rack positions of the depot that an expression "lanes;columns;heights;depths"
-- picks: lanes is a comma list of lane codes, the others a number or a range "from-to"; an empty
-- part picks all (e.g. "PA,PB;1-20;10;" = lanes PA and PB, columns 1 to 20, height 10, any depth).
-- The program reads it as TABLE(...) with columns LOCATION_ID and LOCATION_CODE: MariaDB has no
-- collection types, so the function returns them as a JSON array of objects, sorted by code.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_INVT_INVENTORIES AS
  FUNCTION getLocations2(p_expression IN VARCHAR2, p_depot_id IN NUMBER) RETURN LONGTEXT;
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
END;
//
DELIMITER ;
