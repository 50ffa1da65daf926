SET sql_mode=ORACLE;
-- PK_OUTBOUND: outbound order actions called through ContextOutbound (009 ElvoVan).
-- The order lists are comma-separated ids (e.g. "5,9,12"); p_processed is how many orders changed,
-- p_skipped the ids left as they were (comma-separated), p_msg 'EXIT_SUCCESS'.
-- SP_UNFILLED_ORDERS voids pending orders (PE -> AN); SP_ENABLED_ORDERS takes voided orders back to
-- pending (AN -> PE); SP_OBO_PRIORITY_CHANGE sets the priority of the pending orders.
-- SP_OUTBOUNDORDER_VLD allows saving an order that is new or still pending; otherwise p_msg says why not.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_OUTBOUND AS
  PROCEDURE SP_UNFILLED_ORDERS(p_owner_id IN VARCHAR2, p_depot_id IN NUMBER, p_orders IN VARCHAR2, p_uname IN VARCHAR2,
                               p_processed OUT VARCHAR2, p_skipped OUT VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_ENABLED_ORDERS(p_owner_id IN VARCHAR2, p_depot_id IN NUMBER, p_orders IN VARCHAR2, p_uname IN VARCHAR2,
                              p_processed OUT VARCHAR2, p_skipped OUT VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_OBO_PRIORITY_CHANGE(p_orders IN VARCHAR2, p_value IN NUMBER, p_uname IN VARCHAR2,
                                   p_processed OUT VARCHAR2, p_skipped OUT VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_OUTBOUNDORDER_VLD(p_outbound_order_id IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_PROCESS_PKTASK_INC_VLD(p_process_order_id IN NUMBER, p_picking_task_id IN NUMBER, p_owner_id IN NUMBER,
                                      p_depot_id IN NUMBER, p_msg OUT VARCHAR2);
  PROCEDURE SP_PROCESS_PKTASK_INC(p_process_order_id IN NUMBER, p_picking_task_id IN NUMBER, p_owner_id IN NUMBER,
                                  p_depot_id IN NUMBER, p_uname IN VARCHAR2, p_msg OUT VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_OUTBOUND AS
  -- Applies to every listed order in state p_from (of the owner's depot when p_depot_id is given):
  -- the new state p_to, or the priority p_priority when p_to is NULL.
  PROCEDURE SP_CHANGE(p_owner_id IN VARCHAR2, p_depot_id IN NUMBER, p_orders IN VARCHAR2, p_uname IN VARCHAR2, p_from IN VARCHAR2,
                      p_to IN VARCHAR2, p_priority IN NUMBER, p_processed OUT VARCHAR2, p_skipped OUT VARCHAR2, p_msg OUT VARCHAR2) AS
    v_rest VARCHAR2(32000) := p_orders || ',';
    v_id VARCHAR2(50);
    v_count NUMBER := 0;
  BEGIN
    p_skipped := '';
    WHILE INSTR(v_rest, ',') > 0 LOOP
      v_id := TRIM(SUBSTR(v_rest, 1, INSTR(v_rest, ',') - 1));
      v_rest := SUBSTR(v_rest, INSTR(v_rest, ',') + 1);
      IF v_id IS NOT NULL AND v_id <> '' THEN
        UPDATE TOB_OUTBOUND_ORDERS
           SET OBO_STATE = NVL(p_to, OBO_STATE), OBO_PRIORITY = NVL(p_priority, OBO_PRIORITY),
               OBO_MODIFIED_BY = p_uname, OBO_MODIFIED_ON = SYSDATE, OBO_VERSION = OBO_VERSION + 1
         WHERE OBO_ID = CAST(v_id AS SIGNED) AND OBO_STATE = p_from AND OBO_DELETED = 'N'
           AND (p_depot_id IS NULL OR (OBO_OWNER_ID = CAST(p_owner_id AS SIGNED) AND OBO_DEPOT_ID = p_depot_id));
        IF SQL%ROWCOUNT > 0 THEN
          v_count := v_count + 1;
        ELSE
          p_skipped := p_skipped || CASE WHEN p_skipped = '' THEN '' ELSE ',' END || v_id;
        END IF;
      END IF;
    END LOOP;
    COMMIT;
    p_processed := v_count;
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_UNFILLED_ORDERS(p_owner_id IN VARCHAR2, p_depot_id IN NUMBER, p_orders IN VARCHAR2, p_uname IN VARCHAR2,
                               p_processed OUT VARCHAR2, p_skipped OUT VARCHAR2, p_msg OUT VARCHAR2) AS
  BEGIN
    SP_CHANGE(p_owner_id, p_depot_id, p_orders, p_uname, 'PE', 'AN', NULL, p_processed, p_skipped, p_msg);
  END;

  PROCEDURE SP_ENABLED_ORDERS(p_owner_id IN VARCHAR2, p_depot_id IN NUMBER, p_orders IN VARCHAR2, p_uname IN VARCHAR2,
                              p_processed OUT VARCHAR2, p_skipped OUT VARCHAR2, p_msg OUT VARCHAR2) AS
  BEGIN
    SP_CHANGE(p_owner_id, p_depot_id, p_orders, p_uname, 'AN', 'PE', NULL, p_processed, p_skipped, p_msg);
  END;

  PROCEDURE SP_OBO_PRIORITY_CHANGE(p_orders IN VARCHAR2, p_value IN NUMBER, p_uname IN VARCHAR2,
                                   p_processed OUT VARCHAR2, p_skipped OUT VARCHAR2, p_msg OUT VARCHAR2) AS
  BEGIN
    SP_CHANGE(NULL, NULL, p_orders, p_uname, 'PE', NULL, p_value, p_processed, p_skipped, p_msg);
  END;

  PROCEDURE SP_OUTBOUNDORDER_VLD(p_outbound_order_id IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2) AS
    v_state VARCHAR2(5);
  BEGIN
    SELECT MAX(OBO_STATE) INTO v_state FROM TOB_OUTBOUND_ORDERS WHERE OBO_ID = p_outbound_order_id AND OBO_DELETED = 'N';
    IF v_state IS NULL OR v_state = 'PE' THEN
      p_msg := 'EXIT_SUCCESS';
    ELSE
      p_msg := 'El pedido ' || p_outbound_order_id || ' no está pendiente (estado ' || v_state || '): no se puede modificar.';
    END IF;
  END;
  -- The re-pick task (009 task screen): a picking task that ended (CP completed or CA cancelled) with lines
  -- not wholly picked gets a new pending task of the same type and priority in its process, with one line
  -- for each such line and the quantity still to pick. The _VLD one only checks.
  PROCEDURE SP_PROCESS_PKTASK_INC_VLD(p_process_order_id IN NUMBER, p_picking_task_id IN NUMBER, p_owner_id IN NUMBER,
                                      p_depot_id IN NUMBER, p_msg OUT VARCHAR2) AS
    v_task NUMBER;
    v_count NUMBER;
  BEGIN
    SELECT MAX(p.TPK_TASK_ID) INTO v_task FROM TOB_PICKING_TASKS p JOIN TMT_TASKS k ON k.TSK_ID = p.TPK_TASK_ID
     WHERE p.TPK_ID = p_picking_task_id AND p.TPK_PROCESS_ORDER_ID = p_process_order_id AND k.TSK_STATE IN ('CP', 'CA')
       AND k.TSK_OWNER_ID = p_owner_id AND k.TSK_DEPOT_ID = p_depot_id;
    IF v_task IS NULL THEN
      p_msg := 'La tarea ' || p_picking_task_id || ' no ha terminado en el proceso ' || p_process_order_id || '.';
      RETURN;
    END IF;
    SELECT COUNT(*) INTO v_count FROM TOB_PICKING_TASKLINES WHERE TPL_TASK_ID = v_task AND TPL_QTY_SELECTED < TPL_QTY;
    IF v_count = 0 THEN
      p_msg := 'La tarea ' || p_picking_task_id || ' no tiene cantidades pendientes por recoger.';
    ELSE
      p_msg := 'EXIT_SUCCESS';
    END IF;
  END;
  PROCEDURE SP_PROCESS_PKTASK_INC(p_process_order_id IN NUMBER, p_picking_task_id IN NUMBER, p_owner_id IN NUMBER,
                                  p_depot_id IN NUMBER, p_uname IN VARCHAR2, p_msg OUT VARCHAR2) AS
    v_task NUMBER;
    v_new NUMBER;
    v_tpk NUMBER;
  BEGIN
    SP_PROCESS_PKTASK_INC_VLD(p_process_order_id, p_picking_task_id, p_owner_id, p_depot_id, p_msg);
    IF p_msg <> 'EXIT_SUCCESS' THEN
      RETURN;
    END IF;
    SELECT TPK_TASK_ID INTO v_task FROM TOB_PICKING_TASKS WHERE TPK_ID = p_picking_task_id;
    INSERT INTO TMT_TASKS (TSK_OWNER_ID, TSK_DEPOT_ID, TSK_TYPE_ID, TSK_STATE, TSK_PRIORITY, TSK_CREATED_BY)
    SELECT TSK_OWNER_ID, TSK_DEPOT_ID, TSK_TYPE_ID, 'PE', TSK_PRIORITY, p_uname FROM TMT_TASKS WHERE TSK_ID = v_task;
    v_new := LAST_INSERT_ID();
    SELECT NVL(MAX(TPK_ID), 0) + 1 INTO v_tpk FROM TOB_PICKING_TASKS;
    INSERT INTO TOB_PICKING_TASKS (TPK_ID, TPK_TASK_ID, TPK_PROCESS_ORDER_ID, TPK_LOCATIONDST_TYPE, TPK_LOCATIONDST_ID, TPK_LOCATIONDST,
                                   TPK_CREATED_BY, TPK_MODIFIED_BY)
    SELECT v_tpk, v_new, TPK_PROCESS_ORDER_ID, TPK_LOCATIONDST_TYPE, TPK_LOCATIONDST_ID, TPK_LOCATIONDST, p_uname, p_uname
      FROM TOB_PICKING_TASKS WHERE TPK_ID = p_picking_task_id;
    INSERT INTO TOB_PICKING_TASKLINES (TPL_TASK_ID, TPL_PROCESS_ID, TPL_ORDER_ID, TPL_ITEM_ID, TPL_LPN_SRC, TPL_LPN_DST, TPL_QTY, TPL_QTY_SELECTED)
    SELECT v_new, TPL_PROCESS_ID, TPL_ORDER_ID, TPL_ITEM_ID, TPL_LPN_SRC, TPL_LPN_DST, TPL_QTY - TPL_QTY_SELECTED, 0
      FROM TOB_PICKING_TASKLINES WHERE TPL_TASK_ID = v_task AND TPL_QTY_SELECTED < TPL_QTY;
    p_msg := 'EXIT_SUCCESS';
  END;
END;
//
DELIMITER ;
