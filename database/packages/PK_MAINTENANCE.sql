SET sql_mode=ORACLE;
-- PK_MAINTENANCE: maintenance procedures called through ContextMaintenance (004).
-- SP_TMT_ITEMS_SEQ / SP_TMT_CUSTOMERS_SEQ / SP_TMT_STORES_SEQ reserve p_inc ids of the table's
-- sequence and return in p_seq the value just before them: the import wizards add one per row.
-- PK_CREATE_TLY_RACKPOSITIONS creates the positions of a lane for every column (all, even "P" or odd
-- "I"), height (every p_range-th) and depth of the ranges that do not exist yet; p_msg 'OK'.
-- PK_EDIT_TLY_RACKPOSITIONS changes the positions whose ids p_list holds (separated by p_char): the
-- fields given, or flagged 'Y' in the *_CHG arguments. It refuses with p_msg '1' (multi-reference
-- off while a position holds more than one LPN), '2' (state change of a position holding LPNs),
-- '3' (owner change) or '4' (item change of a position holding LPNs); else 'OK'.
-- PK_MAINTENANCE.SP_USER_TASK_CHANGE (001 TorreVo BRIVIVIAContextMenuAsignUserDao.SpUserTaskChange, 009 ElvoVan
-- ContextOutbound): hands the open tasks (pending PE or active AC) whose ids p_TASK_ID lists (separated by commas)
-- to the user p_USER_ID, within owner p_OWNER_ID and depot p_DEPOT_ID, and only those of the task type codes
-- p_TASK_TYPES lists when it is given. p_ENABLE_TASKS 'Y' (or 'S') also enables them (TSK_ENABLED_DATE).
-- p_MSG is EXIT_SUCCESS, else the message to show.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_MAINTENANCE AS
  PROCEDURE SP_TMT_ITEMS_SEQ(p_inc IN NUMBER, p_seq OUT NUMBER);
  PROCEDURE SP_TMT_CUSTOMERS_SEQ(p_inc IN NUMBER, p_seq OUT NUMBER);
  PROCEDURE SP_TMT_STORES_SEQ(p_inc IN NUMBER, p_seq OUT NUMBER);
  PROCEDURE PK_CREATE_TLY_RACKPOSITIONS(p_column_begin IN NUMBER, p_column_end IN NUMBER, p_height_begin IN NUMBER,
    p_height_end IN NUMBER, p_depth_begin IN NUMBER, p_depth_end IN NUMBER, p_range IN NUMBER, p_pair_odd IN VARCHAR2,
    p_depot_id IN NUMBER, p_lane_id IN NUMBER, p_multireference IN VARCHAR2, p_state IN VARCHAR2, p_type IN VARCHAR2,
    p_rack_type_id IN NUMBER, p_input_area_id IN NUMBER, p_supply_area_id IN NUMBER, p_picking_area_id IN NUMBER,
    p_owner_id IN NUMBER, p_item_id IN NUMBER, p_qty_lpns IN NUMBER, p_uom_id IN NUMBER, p_height_size IN NUMBER,
    p_width_size IN NUMBER, p_depth_size IN NUMBER, p_pia IN VARCHAR2, p_uname IN VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE PK_EDIT_TLY_RACKPOSITIONS(p_list IN VARCHAR2, p_char IN VARCHAR2, p_multireference IN VARCHAR2,
    p_state IN VARCHAR2, p_type IN VARCHAR2, p_rack_type_id IN NUMBER, p_input_area_id IN NUMBER,
    p_supply_area_id IN NUMBER, p_picking_area_id IN NUMBER, p_owner_chg IN VARCHAR2, p_owner_id IN NUMBER,
    p_item_chg IN VARCHAR2, p_item_id IN NUMBER, p_qtylpns_chg IN VARCHAR2, p_qtylpns IN VARCHAR2, p_uom_id IN NUMBER,
    p_height_size IN NUMBER, p_width_size IN NUMBER, p_depth_size IN NUMBER, p_pia_chg IN VARCHAR2, p_pia IN VARCHAR2,
    p_uname IN VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_USER_TASK_CHANGE(p_OWNER_ID IN VARCHAR2, p_DEPOT_ID IN NUMBER,
      p_TASK_ID IN VARCHAR2, p_TASK_TYPES IN VARCHAR2, p_ENABLE_TASKS IN VARCHAR2, p_USER_ID IN NUMBER,
      p_UNAME IN VARCHAR2, p_MSG OUT VARCHAR2);
  PROCEDURE SP_CLONE_RULE(p_RULE_ID IN NUMBER, p_OWNER_ID IN NUMBER, p_DEPOT_ID IN NUMBER, p_UNAME IN VARCHAR2, p_MSG IN OUT VARCHAR2);
  PROCEDURE SP_TASKS_ENABLE_VLD(p_TASK_ID IN NUMBER, p_MSG OUT VARCHAR2);
  PROCEDURE SP_TASKS_ENABLE(p_TASK_ID IN NUMBER, p_UNAME IN VARCHAR2, p_MSG OUT VARCHAR2);
  PROCEDURE SP_TASKS_ENABLE_ALL(p_TASKS_ID IN VARCHAR2, p_USERNAME IN VARCHAR2, p_MSG OUT VARCHAR2);
  PROCEDURE SP_TASKS_RESUME_VLD(p_TASK_ID IN NUMBER, p_MSG OUT VARCHAR2);
  PROCEDURE SP_TASKS_RESUME(p_TASK_ID IN NUMBER, p_UNAME IN VARCHAR2, p_MSG OUT VARCHAR2);
  PROCEDURE SP_TASKS_PAUSE_VLD(p_TASK_ID IN NUMBER, p_MSG OUT VARCHAR2);
  PROCEDURE SP_TASKS_PAUSE(p_TASK_ID IN NUMBER, p_UNAME IN VARCHAR2, p_MSG OUT VARCHAR2);
  PROCEDURE SP_TASKS_COMPLETE_VLD(p_TASK_ID IN NUMBER, p_MSG OUT VARCHAR2);
  PROCEDURE SP_TASKS_COMPLETE(p_TASK_ID IN NUMBER, p_UNAME IN VARCHAR2, p_MSG OUT VARCHAR2);
  PROCEDURE SP_TASKS_COMPLETE_ALL(p_TASKS_ID IN VARCHAR2, p_USERNAME IN VARCHAR2, p_MSG OUT VARCHAR2);
  PROCEDURE SP_TASKS_CANCEL_VLD(p_TASK_ID IN NUMBER, p_MSG OUT VARCHAR2);
  PROCEDURE SP_TASKS_CANCEL(p_TASK_ID IN NUMBER, p_UNAME IN VARCHAR2, p_MSG OUT VARCHAR2);
  PROCEDURE SP_TASKS_CANCEL_ALL(p_TASKS_ID IN VARCHAR2, p_USERNAME IN VARCHAR2, p_MSG OUT VARCHAR2);
  PROCEDURE SP_TASKSPRIORITY_CHANGE_VLD(p_TASK_ID IN NUMBER, p_VALUE IN NUMBER, p_MSG OUT VARCHAR2);
  PROCEDURE SP_TASKSPRIORITY_CHANGE(p_TASK_ID IN NUMBER, p_VALUE IN NUMBER, p_UNAME IN VARCHAR2, p_MSG OUT VARCHAR2);
  PROCEDURE SP_TASKSPRIORITY_CHANGE_ALL(p_TASKS_ID IN VARCHAR2, p_VALUE IN NUMBER, p_USERNAME IN VARCHAR2, p_MSG OUT VARCHAR2);
  PROCEDURE SP_USERTASK_CHANGE_ALL(p_TASK_IDS IN VARCHAR2, p_USERTASK_IS IN NUMBER, p_USERNAME IN VARCHAR2, p_MSG OUT VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_MAINTENANCE AS
  PROCEDURE SP_TMT_ITEMS_SEQ(p_inc IN NUMBER, p_seq OUT NUMBER) AS
    v_last NUMBER;
  BEGIN
    p_seq := TMT_ITEMS_SEQ.NEXTVAL;
    FOR i IN 2 .. NVL(p_inc, 1) LOOP
      v_last := TMT_ITEMS_SEQ.NEXTVAL;
    END LOOP;
    p_seq := p_seq - 1;
  END;

  PROCEDURE SP_TMT_CUSTOMERS_SEQ(p_inc IN NUMBER, p_seq OUT NUMBER) AS
    v_last NUMBER;
  BEGIN
    p_seq := TMT_CUSTOMERS_SEQ.NEXTVAL;
    FOR i IN 2 .. NVL(p_inc, 1) LOOP
      v_last := TMT_CUSTOMERS_SEQ.NEXTVAL;
    END LOOP;
    p_seq := p_seq - 1;
  END;

  PROCEDURE SP_TMT_STORES_SEQ(p_inc IN NUMBER, p_seq OUT NUMBER) AS
    v_last NUMBER;
  BEGIN
    p_seq := TMT_STORES_SEQ.NEXTVAL;
    FOR i IN 2 .. NVL(p_inc, 1) LOOP
      v_last := TMT_STORES_SEQ.NEXTVAL;
    END LOOP;
    p_seq := p_seq - 1;
  END;

  PROCEDURE PK_CREATE_TLY_RACKPOSITIONS(p_column_begin IN NUMBER, p_column_end IN NUMBER, p_height_begin IN NUMBER,
    p_height_end IN NUMBER, p_depth_begin IN NUMBER, p_depth_end IN NUMBER, p_range IN NUMBER, p_pair_odd IN VARCHAR2,
    p_depot_id IN NUMBER, p_lane_id IN NUMBER, p_multireference IN VARCHAR2, p_state IN VARCHAR2, p_type IN VARCHAR2,
    p_rack_type_id IN NUMBER, p_input_area_id IN NUMBER, p_supply_area_id IN NUMBER, p_picking_area_id IN NUMBER,
    p_owner_id IN NUMBER, p_item_id IN NUMBER, p_qty_lpns IN NUMBER, p_uom_id IN NUMBER, p_height_size IN NUMBER,
    p_width_size IN NUMBER, p_depth_size IN NUMBER, p_pia IN VARCHAR2, p_uname IN VARCHAR2, p_msg OUT VARCHAR2) AS
    v_lane VARCHAR2(20);
    v_found NUMBER;
    v_col NUMBER;
    v_h NUMBER;
    v_step NUMBER := GREATEST(NVL(p_range, 1), 1);
  BEGIN
    SELECT COUNT(*) INTO v_found FROM TLY_LANES WHERE LAN_ID = p_lane_id;
    IF v_found = 0 THEN
      p_msg := 'El pasillo no existe';
      RETURN;
    END IF;
    SELECT LAN_CODE INTO v_lane FROM TLY_LANES WHERE LAN_ID = p_lane_id;
    v_col := p_column_begin;
    WHILE v_col <= p_column_end LOOP
      IF NVL(p_pair_odd, 'T') = 'T' OR (p_pair_odd = 'P' AND MOD(v_col, 2) = 0) OR (p_pair_odd = 'I' AND MOD(v_col, 2) = 1) THEN
        v_h := p_height_begin;
        WHILE v_h <= p_height_end LOOP
          FOR d IN p_depth_begin .. p_depth_end LOOP
            SELECT COUNT(*) INTO v_found FROM TLY_RACK_POSITIONS
             WHERE RCP_LANE_ID = p_lane_id AND RCP_COLUMN = v_col AND RCP_HEIGHT = v_h AND RCP_DEPTH = d AND RCP_DELETED = 'N';
            IF v_found = 0 THEN
              INSERT INTO TLY_RACK_POSITIONS (RCP_LANE_ID, RCP_COLUMN, RCP_HEIGHT, RCP_DEPTH, RCP_TYPE, RCP_RACK_TYPE_ID,
                RCP_MULTIREFERENCE, RCP_OWNER_ID, RCP_ITEM_ID, RCP_WIDTH_SIZE, RCP_HEIGHT_SIZE, RCP_DEPTH_SIZE, RCP_STATE,
                RCP_INPUT_AREA_ID, RCP_SUPPLY_AREA_ID, RCP_PICKING_AREA_ID, RCP_UOM_ID, RCP_ALLOWED_LPNS, RCP_PIA, RCP_CODE,
                RCP_DEPOT_ID, RCP_CREATED_BY, RCP_MODIFIED_BY)
              VALUES (p_lane_id, v_col, v_h, d, p_type, NULLIF(p_rack_type_id, 0), p_multireference, NULLIF(p_owner_id, 0),
                NULLIF(p_item_id, 0), p_width_size, p_height_size, p_depth_size, p_state, NULLIF(p_input_area_id, 0),
                NULLIF(p_supply_area_id, 0), NULLIF(p_picking_area_id, 0), NULLIF(p_uom_id, 0), p_qty_lpns, p_pia,
                v_lane || '-' || LPAD(v_col, 2, '0') || '-' || LPAD(v_h, 2, '0') || '-' || d, p_depot_id, p_uname, p_uname);
            END IF;
          END LOOP;
          v_h := v_h + v_step;
        END LOOP;
      END IF;
      v_col := v_col + 1;
    END LOOP;
    p_msg := 'OK';
  END;

  PROCEDURE PK_EDIT_TLY_RACKPOSITIONS(p_list IN VARCHAR2, p_char IN VARCHAR2, p_multireference IN VARCHAR2,
    p_state IN VARCHAR2, p_type IN VARCHAR2, p_rack_type_id IN NUMBER, p_input_area_id IN NUMBER,
    p_supply_area_id IN NUMBER, p_picking_area_id IN NUMBER, p_owner_chg IN VARCHAR2, p_owner_id IN NUMBER,
    p_item_chg IN VARCHAR2, p_item_id IN NUMBER, p_qtylpns_chg IN VARCHAR2, p_qtylpns IN VARCHAR2, p_uom_id IN NUMBER,
    p_height_size IN NUMBER, p_width_size IN NUMBER, p_depth_size IN NUMBER, p_pia_chg IN VARCHAR2, p_pia IN VARCHAR2,
    p_uname IN VARCHAR2, p_msg OUT VARCHAR2) AS
    v_ids VARCHAR2(32000) := p_char || p_list || p_char;
    v_found NUMBER;
  BEGIN
    SELECT COUNT(*) INTO v_found FROM TLY_RACK_POSITIONS
     WHERE INSTR(v_ids, p_char || RCP_ID || p_char) > 0 AND NVL(RCP_LPNS, 0) > 1;
    IF p_multireference = 'N' AND v_found > 0 THEN
      p_msg := '1';
      RETURN;
    END IF;
    SELECT COUNT(*) INTO v_found FROM TLY_RACK_POSITIONS
     WHERE INSTR(v_ids, p_char || RCP_ID || p_char) > 0 AND NVL(RCP_LPNS, 0) > 0;
    IF v_found > 0 AND p_state IS NOT NULL THEN
      p_msg := '2';
      RETURN;
    END IF;
    IF v_found > 0 AND p_owner_chg = 'Y' THEN
      p_msg := '3';
      RETURN;
    END IF;
    IF v_found > 0 AND p_item_chg = 'Y' THEN
      p_msg := '4';
      RETURN;
    END IF;
    UPDATE TLY_RACK_POSITIONS SET
      RCP_MULTIREFERENCE = NVL(p_multireference, RCP_MULTIREFERENCE),
      RCP_STATE = NVL(p_state, RCP_STATE),
      RCP_TYPE = NVL(p_type, RCP_TYPE),
      RCP_RACK_TYPE_ID = CASE WHEN NVL(p_rack_type_id, 0) = 0 THEN RCP_RACK_TYPE_ID ELSE p_rack_type_id END,
      RCP_INPUT_AREA_ID = CASE WHEN NVL(p_input_area_id, 0) = 0 THEN RCP_INPUT_AREA_ID ELSE p_input_area_id END,
      RCP_SUPPLY_AREA_ID = CASE WHEN NVL(p_supply_area_id, 0) = 0 THEN RCP_SUPPLY_AREA_ID ELSE p_supply_area_id END,
      RCP_PICKING_AREA_ID = CASE WHEN NVL(p_picking_area_id, 0) = 0 THEN RCP_PICKING_AREA_ID ELSE p_picking_area_id END,
      RCP_OWNER_ID = CASE WHEN p_owner_chg = 'Y' THEN NULLIF(p_owner_id, 0) ELSE RCP_OWNER_ID END,
      RCP_ITEM_ID = CASE WHEN p_item_chg = 'Y' THEN NULLIF(p_item_id, 0) ELSE RCP_ITEM_ID END,
      RCP_ALLOWED_LPNS = CASE WHEN p_qtylpns_chg = 'Y' THEN p_qtylpns ELSE RCP_ALLOWED_LPNS END,
      RCP_UOM_ID = CASE WHEN NVL(p_uom_id, 0) = 0 THEN RCP_UOM_ID ELSE p_uom_id END,
      RCP_HEIGHT_SIZE = CASE WHEN NVL(p_height_size, 0) = 0 THEN RCP_HEIGHT_SIZE ELSE p_height_size END,
      RCP_WIDTH_SIZE = CASE WHEN NVL(p_width_size, 0) = 0 THEN RCP_WIDTH_SIZE ELSE p_width_size END,
      RCP_DEPTH_SIZE = CASE WHEN NVL(p_depth_size, 0) = 0 THEN RCP_DEPTH_SIZE ELSE p_depth_size END,
      RCP_PIA = CASE WHEN p_pia_chg = 'Y' THEN p_pia ELSE RCP_PIA END,
      RCP_MODIFIED_BY = p_uname,
      RCP_MODIFIED_ON = SYSDATE,
      RCP_VERSION = RCP_VERSION + 1
    WHERE INSTR(v_ids, p_char || RCP_ID || p_char) > 0;
    p_msg := 'OK';
  END;
  PROCEDURE SP_USER_TASK_CHANGE(p_OWNER_ID IN VARCHAR2, p_DEPOT_ID IN NUMBER,
      p_TASK_ID IN VARCHAR2, p_TASK_TYPES IN VARCHAR2, p_ENABLE_TASKS IN VARCHAR2, p_USER_ID IN NUMBER,
      p_UNAME IN VARCHAR2, p_MSG OUT VARCHAR2)
  AS
      v_count NUMBER;
  BEGIN
      SELECT COUNT(*) INTO v_count FROM TSC_USERS WHERE USR_ID = p_USER_ID AND USR_DELETED = 'N';
      IF v_count = 0 THEN
          p_MSG := 'El usuario ' || p_USER_ID || ' no existe.';
          RETURN;
      END IF;
      UPDATE TMT_TASKS k
         SET k.TSK_USER_ID = p_USER_ID,
             k.TSK_ENABLED_DATE = CASE WHEN p_ENABLE_TASKS IN ('Y', 'S') THEN NVL(k.TSK_ENABLED_DATE, SYSDATE) ELSE k.TSK_ENABLED_DATE END
       WHERE INSTR(',' || REPLACE(p_TASK_ID, ' ', '') || ',', ',' || k.TSK_ID || ',') > 0
         AND k.TSK_OWNER_ID = p_OWNER_ID AND k.TSK_DEPOT_ID = p_DEPOT_ID
         AND k.TSK_STATE IN ('PE', 'AC') AND k.TSK_DELETED = 'N'
         AND (p_TASK_TYPES IS NULL OR EXISTS (SELECT 1 FROM TMT_TASK_TYPES t WHERE t.TTT_ID = k.TSK_TYPE_ID
              AND INSTR(',' || REPLACE(p_TASK_TYPES, ' ', '') || ',', ',' || t.TTT_CODE || ',') > 0));
      IF SQL%ROWCOUNT = 0 THEN
          p_MSG := 'No hay tareas abiertas ' || p_TASK_ID || ' que asignar.';
      ELSE
          p_MSG := 'EXIT_SUCCESS';
      END IF;
  END;

  -- 006 SWMAINTENANCE (QueryTmtRulesForm): copies a live rule, with its live restrictions and sort criteria, to the
  -- owner and depot given, under new ids of their sequences. p_MSG is EXIT_SUCCESS, else why nothing was copied.
  PROCEDURE SP_CLONE_RULE(p_RULE_ID IN NUMBER, p_OWNER_ID IN NUMBER, p_DEPOT_ID IN NUMBER, p_UNAME IN VARCHAR2, p_MSG IN OUT VARCHAR2) AS
      v_found NUMBER;
      v_new NUMBER;
  BEGIN
      SELECT COUNT(*) INTO v_found FROM TMT_RULES WHERE RUL_ID = p_RULE_ID AND RUL_DELETED = 'N';
      IF v_found = 0 THEN
          p_MSG := 'La regla no existe';
          RETURN;
      END IF;
      v_new := TMT_RULES_SEQ.NEXTVAL;
      INSERT INTO TMT_RULES (RUL_ID, RUL_NAME, RUL_DESCRIPTION, RUL_TASK_TYPE_ID, RUL_QTY_FUNCTION_ID, RUL_OWNER_ID, RUL_DEPOT_ID, RUL_STATE,
                             RUL_PICK_LABELTYPE, RUL_PICK_BY_ORDER, RUL_TASK_BY_ORDER, RUL_POPULATION, RUL_SYNTAX, RUL_VALIDATE_LPN, RUL_VALIDATE_SKU,
                             RUL_VALIDATE_LOCATION, RUL_CREATED_BY, RUL_MODIFIED_BY)
      SELECT v_new, RUL_NAME, RUL_DESCRIPTION, RUL_TASK_TYPE_ID, RUL_QTY_FUNCTION_ID, p_OWNER_ID, p_DEPOT_ID, RUL_STATE,
             RUL_PICK_LABELTYPE, RUL_PICK_BY_ORDER, RUL_TASK_BY_ORDER, RUL_POPULATION, RUL_SYNTAX, RUL_VALIDATE_LPN, RUL_VALIDATE_SKU,
             RUL_VALIDATE_LOCATION, p_UNAME, p_UNAME
        FROM TMT_RULES WHERE RUL_ID = p_RULE_ID;
      INSERT INTO TMT_RESTRICTIONS (RES_ID, RES_RULE_ID, RES_CONJUCTION_ID, RES_GROUP_L, RES_OBJECT_ID, RES_ATTRIBUTE_ID, RES_OPERATOR_ID,
                                    RES_OPERANDTYPE_ID, RES_VALUE, RES_OPERAND_ID, RES_GROUP_R, RES_SEQUENCE, RES_STATE, RES_CREATED_BY, RES_MODIFIED_BY)
      SELECT TMT_RESTRICTIONS_SEQ.NEXTVAL, v_new, RES_CONJUCTION_ID, RES_GROUP_L, RES_OBJECT_ID, RES_ATTRIBUTE_ID, RES_OPERATOR_ID,
             RES_OPERANDTYPE_ID, RES_VALUE, RES_OPERAND_ID, RES_GROUP_R, RES_SEQUENCE, RES_STATE, p_UNAME, p_UNAME
        FROM TMT_RESTRICTIONS WHERE RES_RULE_ID = p_RULE_ID AND RES_DELETED = 'N' ORDER BY RES_SEQUENCE, RES_ID;
      INSERT INTO TMT_RULE_SORTCRITERIA (RLS_ID, RLS_RULE_ID, RLS_ATTRIBUTE_ID, RLS_SORT_TYPE, RLS_ORDEN, RLS_CREATED_BY, RLS_MODIFIED_BY)
      SELECT TMT_RULE_SORTCRITERIA_SEQ.NEXTVAL, v_new, RLS_ATTRIBUTE_ID, RLS_SORT_TYPE, RLS_ORDEN, p_UNAME, p_UNAME
        FROM TMT_RULE_SORTCRITERIA WHERE RLS_RULE_ID = p_RULE_ID AND RLS_DELETED = 'N' ORDER BY RLS_ORDEN;
      p_MSG := 'EXIT_SUCCESS';
  END;
  -- 009 ElvoVan (TaskTobProcessOrdersForm_Mod and the task screens): the state changes of the warehouse tasks
  -- TMT_TASKS. A task moves only from the states p_FROM lists (PE pending, AC active, PS paused) to p_TO;
  -- enabling sets its enabled date, completing (CP) or cancelling (CA) its end date. The _ALL procedures
  -- take the ids separated by commas and change those that may change; the _VLD ones only check.
  -- p_MSG is EXIT_SUCCESS, else the message to show.
  PROCEDURE SP_TASKS_SET(p_IDS IN VARCHAR2, p_FROM IN VARCHAR2, p_TO IN VARCHAR2, p_CHANGE IN VARCHAR2, p_MSG OUT VARCHAR2) AS
      v_count NUMBER;
  BEGIN
      IF p_CHANGE = 'Y' THEN
          UPDATE TMT_TASKS k
             SET k.TSK_STATE = p_TO,
                 k.TSK_ENABLED_DATE = CASE WHEN p_TO = 'AC' THEN NVL(k.TSK_ENABLED_DATE, SYSDATE) ELSE k.TSK_ENABLED_DATE END,
                 k.TSK_END_DATE = CASE WHEN p_TO IN ('CP', 'CA') THEN SYSDATE ELSE k.TSK_END_DATE END
           WHERE INSTR(',' || REPLACE(p_IDS, ' ', '') || ',', ',' || k.TSK_ID || ',') > 0
             AND INSTR(p_FROM, k.TSK_STATE) > 0 AND k.TSK_DELETED = 'N';
          v_count := SQL%ROWCOUNT;
      ELSE
          SELECT COUNT(*) INTO v_count FROM TMT_TASKS k
           WHERE INSTR(',' || REPLACE(p_IDS, ' ', '') || ',', ',' || k.TSK_ID || ',') > 0
             AND INSTR(p_FROM, k.TSK_STATE) > 0 AND k.TSK_DELETED = 'N';
      END IF;
      IF v_count = 0 THEN
          p_MSG := 'La tarea ' || p_IDS || ' no está en un estado que permita pasarla a ' || p_TO || '.';
      ELSE
          p_MSG := 'EXIT_SUCCESS';
      END IF;
  END;
  PROCEDURE SP_TASKS_ENABLE_VLD(p_TASK_ID IN NUMBER, p_MSG OUT VARCHAR2) AS
  BEGIN SP_TASKS_SET(p_TASK_ID, 'PE', 'AC', 'N', p_MSG); END;
  PROCEDURE SP_TASKS_ENABLE(p_TASK_ID IN NUMBER, p_UNAME IN VARCHAR2, p_MSG OUT VARCHAR2) AS
  BEGIN SP_TASKS_SET(p_TASK_ID, 'PE', 'AC', 'Y', p_MSG); END;
  PROCEDURE SP_TASKS_ENABLE_ALL(p_TASKS_ID IN VARCHAR2, p_USERNAME IN VARCHAR2, p_MSG OUT VARCHAR2) AS
  BEGIN SP_TASKS_SET(p_TASKS_ID, 'PE', 'AC', 'Y', p_MSG); END;
  PROCEDURE SP_TASKS_RESUME_VLD(p_TASK_ID IN NUMBER, p_MSG OUT VARCHAR2) AS
  BEGIN SP_TASKS_SET(p_TASK_ID, 'PS', 'AC', 'N', p_MSG); END;
  PROCEDURE SP_TASKS_RESUME(p_TASK_ID IN NUMBER, p_UNAME IN VARCHAR2, p_MSG OUT VARCHAR2) AS
  BEGIN SP_TASKS_SET(p_TASK_ID, 'PS', 'AC', 'Y', p_MSG); END;
  PROCEDURE SP_TASKS_PAUSE_VLD(p_TASK_ID IN NUMBER, p_MSG OUT VARCHAR2) AS
  BEGIN SP_TASKS_SET(p_TASK_ID, 'AC', 'PS', 'N', p_MSG); END;
  PROCEDURE SP_TASKS_PAUSE(p_TASK_ID IN NUMBER, p_UNAME IN VARCHAR2, p_MSG OUT VARCHAR2) AS
  BEGIN SP_TASKS_SET(p_TASK_ID, 'AC', 'PS', 'Y', p_MSG); END;
  PROCEDURE SP_TASKS_COMPLETE_VLD(p_TASK_ID IN NUMBER, p_MSG OUT VARCHAR2) AS
  BEGIN SP_TASKS_SET(p_TASK_ID, 'PE,AC,PS', 'CP', 'N', p_MSG); END;
  PROCEDURE SP_TASKS_COMPLETE(p_TASK_ID IN NUMBER, p_UNAME IN VARCHAR2, p_MSG OUT VARCHAR2) AS
  BEGIN SP_TASKS_SET(p_TASK_ID, 'PE,AC,PS', 'CP', 'Y', p_MSG); END;
  PROCEDURE SP_TASKS_COMPLETE_ALL(p_TASKS_ID IN VARCHAR2, p_USERNAME IN VARCHAR2, p_MSG OUT VARCHAR2) AS
  BEGIN SP_TASKS_SET(p_TASKS_ID, 'PE,AC,PS', 'CP', 'Y', p_MSG); END;
  PROCEDURE SP_TASKS_CANCEL_VLD(p_TASK_ID IN NUMBER, p_MSG OUT VARCHAR2) AS
  BEGIN SP_TASKS_SET(p_TASK_ID, 'PE,AC,PS', 'CA', 'N', p_MSG); END;
  PROCEDURE SP_TASKS_CANCEL(p_TASK_ID IN NUMBER, p_UNAME IN VARCHAR2, p_MSG OUT VARCHAR2) AS
  BEGIN SP_TASKS_SET(p_TASK_ID, 'PE,AC,PS', 'CA', 'Y', p_MSG); END;
  PROCEDURE SP_TASKS_CANCEL_ALL(p_TASKS_ID IN VARCHAR2, p_USERNAME IN VARCHAR2, p_MSG OUT VARCHAR2) AS
  BEGIN SP_TASKS_SET(p_TASKS_ID, 'PE,AC,PS', 'CA', 'Y', p_MSG); END;

  -- 009 ElvoVan: the priority of open tasks (not below 0) and their user (p_USERTASK_IS; null takes it away).
  PROCEDURE SP_TASKSPRIORITY_CHANGE_ALL(p_TASKS_ID IN VARCHAR2, p_VALUE IN NUMBER, p_USERNAME IN VARCHAR2, p_MSG OUT VARCHAR2) AS
  BEGIN
      IF p_VALUE IS NULL OR p_VALUE < 0 THEN
          p_MSG := 'La prioridad debe ser un número mayor o igual a cero.';
          RETURN;
      END IF;
      UPDATE TMT_TASKS k SET k.TSK_PRIORITY = p_VALUE
       WHERE INSTR(',' || REPLACE(p_TASKS_ID, ' ', '') || ',', ',' || k.TSK_ID || ',') > 0
         AND k.TSK_STATE IN ('PE', 'AC', 'PS') AND k.TSK_DELETED = 'N';
      IF SQL%ROWCOUNT = 0 THEN
          p_MSG := 'No hay tareas abiertas ' || p_TASKS_ID || ' a las que cambiar la prioridad.';
      ELSE
          p_MSG := 'EXIT_SUCCESS';
      END IF;
  END;
  PROCEDURE SP_TASKSPRIORITY_CHANGE_VLD(p_TASK_ID IN NUMBER, p_VALUE IN NUMBER, p_MSG OUT VARCHAR2) AS
  BEGIN
      IF p_VALUE IS NULL OR p_VALUE < 0 THEN
          p_MSG := 'La prioridad debe ser un número mayor o igual a cero.';
      ELSE
          SP_TASKS_SET(p_TASK_ID, 'PE,AC,PS', 'PE', 'N', p_MSG);
      END IF;
  END;
  PROCEDURE SP_TASKSPRIORITY_CHANGE(p_TASK_ID IN NUMBER, p_VALUE IN NUMBER, p_UNAME IN VARCHAR2, p_MSG OUT VARCHAR2) AS
  BEGIN SP_TASKSPRIORITY_CHANGE_ALL(p_TASK_ID, p_VALUE, p_UNAME, p_MSG); END;
  PROCEDURE SP_USERTASK_CHANGE_ALL(p_TASK_IDS IN VARCHAR2, p_USERTASK_IS IN NUMBER, p_USERNAME IN VARCHAR2, p_MSG OUT VARCHAR2) AS
  BEGIN
      UPDATE TMT_TASKS k SET k.TSK_USER_ID = p_USERTASK_IS
       WHERE INSTR(',' || REPLACE(p_TASK_IDS, ' ', '') || ',', ',' || k.TSK_ID || ',') > 0
         AND k.TSK_STATE IN ('PE', 'AC', 'PS') AND k.TSK_DELETED = 'N';
      IF SQL%ROWCOUNT = 0 THEN
          p_MSG := 'No hay tareas abiertas ' || p_TASK_IDS || ' que asignar.';
      ELSE
          p_MSG := 'EXIT_SUCCESS';
      END IF;
  END;
END;
//
DELIMITER ;
