SET sql_mode=ORACLE;
-- PK_INTERFACES: 006 SWMAINTENANCE interface runs (TMT_INTERFACE_PROCESS) and the SAP billing runs of the inbound
-- and outbound orders. MariaDB has no ref cursors: a procedure that opens p_cursor ends with a SELECT, whose
-- result set the Oracle stand-in hands to that parameter. The sort is taken only when it is a column name with
-- an optional direction.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_INTERFACES AS
  PROCEDURE SP_INTERFACE_PROCESS_VO1(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_int_id IN NUMBER, p_inp_input_file IN VARCHAR2, p_inp_date_start IN DATE,
                                     p_inps_id IN NUMBER, p_inpr_id IN NUMBER, p_inpf_key IN VARCHAR2, p_inpf_value IN VARCHAR2,
                                     p_sort_expression IN VARCHAR2, p_skip IN NUMBER, p_take IN NUMBER, p_count_query OUT NUMBER);
  PROCEDURE SP_INTERFACE_PROCESS_FIELDS(p_inp_id IN NUMBER, p_sort_expression IN VARCHAR2, p_skip IN NUMBER, p_take IN NUMBER, p_count_query OUT NUMBER);
  PROCEDURE SP_INTERFACES_FIELDS(p_interface_id IN NUMBER);
  PROCEDURE SP_FACT_INBOUND_ORDERS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_username IN VARCHAR2, p_date_start IN DATE, p_date_end IN DATE, p_inp_id OUT NUMBER);
  PROCEDURE SP_FACT_OUTBOUND_ORDERS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_username IN VARCHAR2, p_date_start IN DATE, p_date_end IN DATE, p_inp_id OUT NUMBER);
  PROCEDURE SP_FACT_INBOUND_ORDERS_VO1(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_date_start IN DATE, p_date_end IN DATE,
                                       p_skip IN NUMBER, p_take IN NUMBER, p_sort_expression IN VARCHAR2, p_count_query OUT NUMBER);
  PROCEDURE SP_FACT_OUTBOUND_ORDERS_VO1(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_date_start IN DATE, p_date_end IN DATE,
                                        p_skip IN NUMBER, p_take IN NUMBER, p_sort_expression IN VARCHAR2, p_count_query OUT NUMBER);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_INTERFACES AS
  FUNCTION ORDER_BY(p_sort_expression IN VARCHAR2, p_default IN VARCHAR2) RETURN VARCHAR2 AS
  BEGIN
    IF p_sort_expression REGEXP '(?i)^[A-Za-z0-9_]+( +(ASC|DESC|ASCENDING|DESCENDING))?$' THEN
      RETURN REGEXP_REPLACE(REGEXP_REPLACE(p_sort_expression, '(?i)ascending$', 'ASC'), '(?i)descending$', 'DESC');
    END IF;
    RETURN p_default;
  END;

  FUNCTION PAGE(p_skip IN NUMBER, p_take IN NUMBER) RETURN VARCHAR2 AS
  BEGIN
    RETURN ' LIMIT ' || CAST(CASE WHEN NVL(p_take, 0) = 0 THEN 2147483647 ELSE p_take END AS SIGNED) || ' OFFSET ' || CAST(NVL(p_skip, 0) AS SIGNED);
  END;

  PROCEDURE SP_INTERFACE_PROCESS_VO1(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_int_id IN NUMBER, p_inp_input_file IN VARCHAR2, p_inp_date_start IN DATE,
                                     p_inps_id IN NUMBER, p_inpr_id IN NUMBER, p_inpf_key IN VARCHAR2, p_inpf_value IN VARCHAR2,
                                     p_sort_expression IN VARCHAR2, p_skip IN NUMBER, p_take IN NUMBER, p_count_query OUT NUMBER) AS
    v_where VARCHAR2(4000);
    v_sql VARCHAR2(4000);
  BEGIN
    v_where := ' FROM VMT_INTERFACE_PROCESS_VO1 v JOIN TMT_INTERFACE_PROCESS p ON p.INP_ID = v.INP_ID'
            || ' WHERE p.INP_OWNER_ID = ' || CAST(p_owner_id AS SIGNED) || ' AND p.INP_DEPOT_ID = ' || CAST(p_depot_id AS SIGNED);
    IF NVL(p_int_id, 0) <> 0 THEN v_where := v_where || ' AND v.INT_ID = ' || CAST(p_int_id AS SIGNED); END IF;
    IF p_inp_input_file IS NOT NULL THEN v_where := v_where || ' AND LOWER(v.INP_INPUT_FILE) LIKE ' || QUOTE('%' || LOWER(p_inp_input_file) || '%'); END IF;
    IF p_inp_date_start IS NOT NULL AND p_inp_date_start > DATE '1900-01-01' THEN
      v_where := v_where || ' AND v.INP_DATE_START >= ' || QUOTE(TRUNC(p_inp_date_start)) || ' AND v.INP_DATE_START < ' || QUOTE(TRUNC(p_inp_date_start) + 1);
    END IF;
    IF NVL(p_inps_id, 0) <> 0 THEN v_where := v_where || ' AND v.INPS_ID = ' || CAST(p_inps_id AS SIGNED); END IF;
    IF NVL(p_inpr_id, 0) <> 0 THEN v_where := v_where || ' AND v.INPR_ID = ' || CAST(p_inpr_id AS SIGNED); END IF;
    IF p_inpf_key IS NOT NULL AND p_inpf_value IS NOT NULL THEN
      v_where := v_where || ' AND EXISTS (SELECT 1 FROM TMT_INTERFACE_PRC_FIELDS f WHERE f.INPF_PROCESS_ID = v.INP_ID AND f.INPF_KEY = ' || QUOTE(p_inpf_key)
              || ' AND LOWER(f.INPF_VALUE) LIKE ' || QUOTE('%' || LOWER(p_inpf_value) || '%') || ')';
    END IF;
    v_sql := 'SELECT COUNT(*) INTO @pk_interfaces_count' || v_where;
    EXECUTE IMMEDIATE v_sql;
    p_count_query := @pk_interfaces_count;
    v_sql := 'SELECT v.INP_ID, v.INT_ID, v.INT_NAME, v.INP_INPUT_FILE, v.INP_DATE_START, v.INP_DATE_END, v.INPS_ID, v.INPS_NAME, v.INPR_ID, v.INPR_NAME, v.INP_MOVEMENT_TYPE'
                   || v_where || ' ORDER BY ' || ORDER_BY(p_sort_expression, 'INP_ID DESC') || PAGE(p_skip, p_take);
    EXECUTE IMMEDIATE v_sql;
  END;

  PROCEDURE SP_INTERFACE_PROCESS_FIELDS(p_inp_id IN NUMBER, p_sort_expression IN VARCHAR2, p_skip IN NUMBER, p_take IN NUMBER, p_count_query OUT NUMBER) AS
    v_sql VARCHAR2(4000);
  BEGIN
    SELECT COUNT(*) INTO p_count_query FROM TMT_INTERFACE_PRC_FIELDS WHERE INPF_PROCESS_ID = p_inp_id;
    v_sql := 'SELECT ROW_NUMBER() OVER (ORDER BY INPF_ID) AS rn, INPF_PROCESS_ID AS INPF_INTPROCESS_ID, INPF_ID AS INPF_PROCESSLINES_ID FROM TMT_INTERFACE_PRC_FIELDS WHERE INPF_PROCESS_ID = '
                   || CAST(p_inp_id AS SIGNED) || ' ORDER BY ' || ORDER_BY(p_sort_expression, 'rn') || PAGE(p_skip, p_take);
    EXECUTE IMMEDIATE v_sql;
  END;

  PROCEDURE SP_INTERFACES_FIELDS(p_interface_id IN NUMBER) AS
  BEGIN
    SELECT DISTINCT f.INPF_KEY
      FROM TMT_INTERFACE_PRC_FIELDS f JOIN TMT_INTERFACE_PROCESS p ON p.INP_ID = f.INPF_PROCESS_ID
     WHERE p.INP_INTERFACE_ID = p_interface_id
     ORDER BY f.INPF_KEY;
  END;

  -- A billing run: the run of the owner's SAP interface (code SAP_IB or SAP_OB), one ORDER field per order of the range
  -- not yet sent, and the orders marked as sent.
  PROCEDURE SP_FACT_INBOUND_ORDERS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_username IN VARCHAR2, p_date_start IN DATE, p_date_end IN DATE, p_inp_id OUT NUMBER) AS
  BEGIN
    INSERT INTO TMT_INTERFACE_PROCESS (INP_INTERFACE_ID, INP_OWNER_ID, INP_DEPOT_ID, INP_INPUT_FILE, INP_DATE_START, INP_STATE_ID, INP_RESULT_ID, INP_MOVEMENT_TYPE, INP_CREATED_BY)
    SELECT INT_ID, p_owner_id, p_depot_id, NULL, SYSDATE, 1, 1, 'IB', p_username
      FROM TMT_INTERFACES WHERE INT_OWNER_ID = p_owner_id AND INT_DEPOT_ID = p_depot_id AND INT_CODE = 'SAP_IB' AND INT_DELETED = 'N';
    p_inp_id := LAST_INSERT_ID();
    INSERT INTO TMT_INTERFACE_PRC_FIELDS (INPF_PROCESS_ID, INPF_KEY, INPF_VALUE)
    SELECT p_inp_id, 'ORDER', IBO_ORDER FROM TIB_INBOUND_ORDERS
     WHERE IBO_OWNER_ID = p_owner_id AND IBO_DEPOT_ID = p_depot_id AND IBO_ORDER_DATE >= p_date_start AND IBO_ORDER_DATE < p_date_end
       AND NVL(IBO_INTERFACE, 'N') <> 'Y' AND NVL(IBO_DELETED, 'N') = 'N';
    UPDATE TIB_INBOUND_ORDERS SET IBO_INTERFACE = 'Y', IBO_INTERFACE_DATE = SYSDATE
     WHERE IBO_OWNER_ID = p_owner_id AND IBO_DEPOT_ID = p_depot_id AND IBO_ORDER_DATE >= p_date_start AND IBO_ORDER_DATE < p_date_end
       AND NVL(IBO_INTERFACE, 'N') <> 'Y' AND NVL(IBO_DELETED, 'N') = 'N';
    UPDATE TMT_INTERFACE_PROCESS SET INP_DATE_END = SYSDATE, INP_STATE_ID = 2, INP_RESULT_ID = 1 WHERE INP_ID = p_inp_id;
  END;

  PROCEDURE SP_FACT_OUTBOUND_ORDERS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_username IN VARCHAR2, p_date_start IN DATE, p_date_end IN DATE, p_inp_id OUT NUMBER) AS
  BEGIN
    INSERT INTO TMT_INTERFACE_PROCESS (INP_INTERFACE_ID, INP_OWNER_ID, INP_DEPOT_ID, INP_INPUT_FILE, INP_DATE_START, INP_STATE_ID, INP_RESULT_ID, INP_MOVEMENT_TYPE, INP_CREATED_BY)
    SELECT INT_ID, p_owner_id, p_depot_id, NULL, SYSDATE, 1, 1, 'OB', p_username
      FROM TMT_INTERFACES WHERE INT_OWNER_ID = p_owner_id AND INT_DEPOT_ID = p_depot_id AND INT_CODE = 'SAP_OB' AND INT_DELETED = 'N';
    p_inp_id := LAST_INSERT_ID();
    INSERT INTO TMT_INTERFACE_PRC_FIELDS (INPF_PROCESS_ID, INPF_KEY, INPF_VALUE)
    SELECT p_inp_id, 'ORDER', OBO_ORDER FROM TOB_OUTBOUND_ORDERS
     WHERE OBO_OWNER_ID = p_owner_id AND OBO_DEPOT_ID = p_depot_id AND OBO_ORDER_DATE >= p_date_start AND OBO_ORDER_DATE < p_date_end
       AND NVL(OBO_INTERFACE, 'N') <> 'Y' AND NVL(OBO_DELETED, 'N') = 'N';
    UPDATE TOB_OUTBOUND_ORDERS SET OBO_INTERFACE = 'Y', OBO_INTERFACE_DATE = SYSDATE
     WHERE OBO_OWNER_ID = p_owner_id AND OBO_DEPOT_ID = p_depot_id AND OBO_ORDER_DATE >= p_date_start AND OBO_ORDER_DATE < p_date_end
       AND NVL(OBO_INTERFACE, 'N') <> 'Y' AND NVL(OBO_DELETED, 'N') = 'N';
    UPDATE TMT_INTERFACE_PROCESS SET INP_DATE_END = SYSDATE, INP_STATE_ID = 2, INP_RESULT_ID = 1 WHERE INP_ID = p_inp_id;
  END;

  -- The orders of the range that a billing run would send.
  PROCEDURE SP_FACT_INBOUND_ORDERS_VO1(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_date_start IN DATE, p_date_end IN DATE,
                                       p_skip IN NUMBER, p_take IN NUMBER, p_sort_expression IN VARCHAR2, p_count_query OUT NUMBER) AS
    v_where VARCHAR2(4000);
    v_sql VARCHAR2(4000);
  BEGIN
    v_where := ' FROM TIB_INBOUND_ORDERS WHERE IBO_OWNER_ID = ' || CAST(p_owner_id AS SIGNED) || ' AND IBO_DEPOT_ID = ' || CAST(p_depot_id AS SIGNED)
            || ' AND IBO_ORDER_DATE >= ' || QUOTE(p_date_start) || ' AND IBO_ORDER_DATE < ' || QUOTE(p_date_end)
            || ' AND NVL(IBO_INTERFACE, ''N'') <> ''Y'' AND NVL(IBO_DELETED, ''N'') = ''N''';
    v_sql := 'SELECT COUNT(*) INTO @pk_interfaces_count' || v_where;
    EXECUTE IMMEDIATE v_sql;
    p_count_query := @pk_interfaces_count;
    v_sql := 'SELECT IBO_ID, IBO_ORDER, IBO_ORDER2, IBO_PURCHASE_ORDER, IBO_INVOICE, IBO_ORDER_DATE, IBO_STATE'
                   || v_where || ' ORDER BY ' || ORDER_BY(p_sort_expression, 'IBO_ORDER_DATE, IBO_ID') || PAGE(p_skip, p_take);
    EXECUTE IMMEDIATE v_sql;
  END;

  PROCEDURE SP_FACT_OUTBOUND_ORDERS_VO1(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_date_start IN DATE, p_date_end IN DATE,
                                        p_skip IN NUMBER, p_take IN NUMBER, p_sort_expression IN VARCHAR2, p_count_query OUT NUMBER) AS
    v_where VARCHAR2(4000);
    v_sql VARCHAR2(4000);
  BEGIN
    v_where := ' FROM TOB_OUTBOUND_ORDERS WHERE OBO_OWNER_ID = ' || CAST(p_owner_id AS SIGNED) || ' AND OBO_DEPOT_ID = ' || CAST(p_depot_id AS SIGNED)
            || ' AND OBO_ORDER_DATE >= ' || QUOTE(p_date_start) || ' AND OBO_ORDER_DATE < ' || QUOTE(p_date_end)
            || ' AND NVL(OBO_INTERFACE, ''N'') <> ''Y'' AND NVL(OBO_DELETED, ''N'') = ''N''';
    v_sql := 'SELECT COUNT(*) INTO @pk_interfaces_count' || v_where;
    EXECUTE IMMEDIATE v_sql;
    p_count_query := @pk_interfaces_count;
    v_sql := 'SELECT OBO_ID, OBO_ORDER, OBO_ORDER2, OBO_PURCHASE_ORDER, OBO_INVOICE, OBO_ORDER_DATE, OBO_STATE'
                   || v_where || ' ORDER BY ' || ORDER_BY(p_sort_expression, 'OBO_ORDER_DATE, OBO_ID') || PAGE(p_skip, p_take);
    EXECUTE IMMEDIATE v_sql;
  END;
END;
//
DELIMITER ;
