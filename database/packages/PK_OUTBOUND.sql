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
  -- SP_CLOSE_PACKINGSLIP_VLD allows closing a packing slip that is pending; SP_CLOSE_PACKINGSLIP closes it (CL) and, with
  -- p_close_order 'Y', marks its order dispatched (DS) (009 OutboundReaderPackingSlipValidatingForm, once every unit is read);
  -- the order lines' OOL_QTY_DELIVERY are then their item's units on the order's closed slips.
  PROCEDURE SP_CLOSE_PACKINGSLIP_VLD(p_psl_id IN NUMBER, p_close_order IN VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_CLOSE_PACKINGSLIP(p_psl_id IN NUMBER, p_close_order IN VARCHAR2, p_uname IN VARCHAR2, p_msg OUT VARCHAR2);
  -- COPY_OUTORDER copies an order and its lines as a new pending order (its root the copied one); p_msg is the new id.
  -- SP_RELEASE_ORDER_BOOKING gives back the stock booked for a pending or booked order (it stays or goes back to PE);
  -- SP_RELEASE_ORDER does so and cancels the order (CA), unless it is already dispatched or cancelled.
  PROCEDURE COPY_OUTORDER(p_obosrcid IN NUMBER, p_user IN VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_RELEASE_ORDER(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_obo_id IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_RELEASE_ORDER_BOOKING(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_obo_id IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2);
  -- SP_PROCESSED_ORDER sorts the listed orders (comma-separated) for a picking process: p_valid the ids that may join one
  -- (pending or booked, in no open process), p_enabled how many; p_notvalid the others with why, p_disabled how many.
  -- SP_PRO_ORDERS_AND_LINES creates (CREAR) or edits (EDITAR) the process p_process_order_id with those orders.
  PROCEDURE SP_PROCESSED_ORDER(p_outorders IN VARCHAR2, p_enabled OUT VARCHAR2, p_valid OUT VARCHAR2, p_disabled OUT VARCHAR2, p_notvalid OUT VARCHAR2);
  PROCEDURE SP_PRO_ORDERS_AND_LINES(p_action IN VARCHAR2, p_process_order_id IN NUMBER, p_process_type_id IN NUMBER, p_out_orders IN VARCHAR2,
      p_count_orders IN NUMBER, p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_description IN VARCHAR2, p_stage_type IN VARCHAR2,
      p_stage_id IN NUMBER, p_user IN VARCHAR2, p_msg OUT VARCHAR2);
  -- SP_CREATE_PACKING_SLIPS makes a pending packing slip for each listed order (comma-separated) with closed cases no slip
  -- carries yet, and puts those cases on it (the order lines' OOL_QTY_PACKED: their item's units on slips); p_processed
  -- how many slips, p_skipped the orders with nothing to ship,
  -- p_error the orders not found in the owner's depot. The slips made go on one pending dispatch task (TMT_TASKS of type
  -- 'OB', TOB_OUTBOUND_TASKS to the platform, TOB_OUTBOUNDTASK_PSLIPS a slip each), certified as the truck is loaded
  -- (each slip certified raises the task's TSK_PROGRESS, of TSK_TOTAL slips).
  PROCEDURE SP_CREATE_PACKING_SLIPS(p_out_orders IN VARCHAR2, p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_platform_id IN NUMBER,
      p_traficcontrol_id IN NUMBER, p_date IN DATE, p_note IN VARCHAR2, p_user IN VARCHAR2, p_processed OUT VARCHAR2,
      p_skipped OUT VARCHAR2, p_error OUT VARCHAR2, p_msg OUT VARCHAR2);
  -- SP_PRO_USERTASKS_CHANGE gives the user p_user_id the process's open tasks of the types p_task_types lists (codes,
  -- comma-separated, e.g. 'PK,PC'); with p_enable_tasks 'Y' the pending ones become active.
  PROCEDURE SP_PRO_USERTASKS_CHANGE(p_owner_id IN VARCHAR2, p_depot_id IN NUMBER, p_process_id IN VARCHAR2, p_task_types IN VARCHAR2,
      p_enable_tasks IN VARCHAR2, p_user_id IN NUMBER, p_uname IN VARCHAR2, p_msg OUT VARCHAR2);
  -- Desktop picking (009 TaskInProcessForm): SP_OPENLPN_PICKINGTASK opens an LPN of the task's owner and depot as the
  -- container the task picks into (in process, WI, at the task's destination); SP_PRO_PICKING_MANYLINES picks into that
  -- LPN the task's lines p_linesandqty lists ('TPL_ID:QTY;...', QTY with the screen's decimal comma), never past what
  -- each line asks for; the order lines of those items carry what their tasks picked (OOL_QTY_PICKED).
  PROCEDURE SP_OPENLPN_PICKINGTASK(p_tpk_id IN NUMBER, p_lpn_id IN NUMBER, p_uname IN VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_PRO_PICKING_MANYLINES(p_tpkid IN NUMBER, p_lpndstid IN NUMBER, p_linesandqty IN VARCHAR2, p_user IN VARCHAR2, p_msg OUT VARCHAR2);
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
  PROCEDURE SP_CLOSE_PACKINGSLIP_VLD(p_psl_id IN NUMBER, p_close_order IN VARCHAR2, p_msg OUT VARCHAR2) AS
    v_state VARCHAR2(5);
  BEGIN
    SELECT MAX(TPS_STATE) INTO v_state FROM TIN_PACKING_SLIP WHERE TPS_ID = p_psl_id AND TPS_DELETED = 'N';
    IF v_state IS NULL THEN
      p_msg := 'La remisión ' || p_psl_id || ' no existe.';
    ELSIF v_state <> 'PE' THEN
      p_msg := 'La remisión ' || p_psl_id || ' no está pendiente (estado ' || v_state || ').';
    ELSE
      p_msg := 'EXIT_SUCCESS';
    END IF;
  END;
  PROCEDURE SP_CLOSE_PACKINGSLIP(p_psl_id IN NUMBER, p_close_order IN VARCHAR2, p_uname IN VARCHAR2, p_msg OUT VARCHAR2) AS
  BEGIN
    SP_CLOSE_PACKINGSLIP_VLD(p_psl_id, p_close_order, p_msg);
    IF p_msg <> 'EXIT_SUCCESS' THEN
      RETURN;
    END IF;
    UPDATE TIN_PACKING_SLIP SET TPS_STATE = 'CL', TPS_MODIFIED_BY = p_uname, TPS_MODIFIED_ON = SYSDATE, TPS_VERSION = TPS_VERSION + 1 WHERE TPS_ID = p_psl_id;
    UPDATE TOB_OUTBOUND_ORDERLINES o SET o.OOL_QTY_DELIVERY = (SELECT NVL(SUM(c.CSE_QTY), 0) FROM TOB_CASES c JOIN TIN_PACKING_SLIP s ON s.TPS_ID = c.CSE_PACKING_SLIP_ID
           WHERE s.TPS_STATE = 'CL' AND c.CSE_ORDER_ID = o.OOL_ORDER_ID AND c.CSE_ITEM_ID = o.OOL_ITEM_ID AND c.CSE_DELETED = 'N')
     WHERE o.OOL_ORDER_ID = (SELECT TPS_ORDER_ID FROM TIN_PACKING_SLIP WHERE TPS_ID = p_psl_id);
    IF p_close_order = 'Y' THEN
      UPDATE TOB_OUTBOUND_ORDERS SET OBO_STATE = 'DS', OBO_MODIFIED_BY = p_uname, OBO_MODIFIED_ON = SYSDATE, OBO_VERSION = OBO_VERSION + 1
       WHERE OBO_ID = (SELECT TPS_ORDER_ID FROM TIN_PACKING_SLIP WHERE TPS_ID = p_psl_id);
    END IF;
    COMMIT;
  END;
  PROCEDURE COPY_OUTORDER(p_obosrcid IN NUMBER, p_user IN VARCHAR2, p_msg OUT VARCHAR2) AS
    v_new NUMBER;
  BEGIN
    SELECT TOB_OUTBOUND_ORDERS_SEQ.NEXTVAL INTO v_new FROM DUAL;
    INSERT INTO TOB_OUTBOUND_ORDERS (OBO_ID, OBO_OWNER_ID, OBO_DEPOT_ID, OBO_ORDER, OBO_ORDER2, OBO_PURCHASE_ORDER, OBO_ORDER_DATE, OBO_CUSTOMER_ID,
           OBO_STORE_ID, OBO_STORE_CITY_ID, OBO_STORE_ADDRESS, OBO_STORE_PHONE, OBO_STORE2_ID, OBO_STORE2_CITY_ID, OBO_STORE2_ADDRESS, OBO_STORE2_PHONE,
           OBO_OUTBOUNDTYPE_ID, OBO_SERVICE_DATE, OBO_SERVICE_DATE_MIN, OBO_SERVICE_DATE_MAX, OBO_NOTE, OBO_STATE, OBO_PRIORITY, OBO_ROOT_ID,
           OBO_STORE_NEIGHBORHOOD, OBO_CREATED_BY, OBO_MODIFIED_BY)
    SELECT v_new, OBO_OWNER_ID, OBO_DEPOT_ID, OBO_ORDER, OBO_ORDER2, OBO_PURCHASE_ORDER, OBO_ORDER_DATE, OBO_CUSTOMER_ID,
           OBO_STORE_ID, OBO_STORE_CITY_ID, OBO_STORE_ADDRESS, OBO_STORE_PHONE, OBO_STORE2_ID, OBO_STORE2_CITY_ID, OBO_STORE2_ADDRESS, OBO_STORE2_PHONE,
           OBO_OUTBOUNDTYPE_ID, OBO_SERVICE_DATE, OBO_SERVICE_DATE_MIN, OBO_SERVICE_DATE_MAX, OBO_NOTE, 'PE', OBO_PRIORITY, OBO_ID,
           OBO_STORE_NEIGHBORHOOD, p_user, p_user
      FROM TOB_OUTBOUND_ORDERS WHERE OBO_ID = p_obosrcid;
    INSERT INTO TOB_OUTBOUND_ORDERLINES (OOL_ID, OOL_ORDER_ID, OOL_ITEM_ID, OOL_UOM_ID, OOL_PACKAGING, OOL_QTY, OOL_QTY_CS, OOL_PRICE, OOL_TAXES,
           OOL_PRICETAX, OOL_REFERENCE, OOL_VALUE, OOL_ENABLED, OOL_STATE, OOL_CREATED_BY, OOL_MODIFIED_BY)
    SELECT TOB_OUTBOUND_ORDERLINES_SEQ.NEXTVAL, v_new, OOL_ITEM_ID, OOL_UOM_ID, OOL_PACKAGING, OOL_QTY, OOL_QTY_CS, OOL_PRICE, OOL_TAXES,
           OOL_PRICETAX, OOL_REFERENCE, OOL_VALUE, OOL_ENABLED, OOL_STATE, p_user, p_user
      FROM TOB_OUTBOUND_ORDERLINES WHERE OOL_ORDER_ID = p_obosrcid AND OOL_DELETED = 'N';
    COMMIT;
    p_msg := v_new;
  END;
  PROCEDURE SP_RELEASE_ORDER_BOOKING(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_obo_id IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2) AS
    v_state VARCHAR2(5);
  BEGIN
    SELECT MAX(OBO_STATE) INTO v_state FROM TOB_OUTBOUND_ORDERS
     WHERE OBO_ID = p_obo_id AND OBO_OWNER_ID = p_owner_id AND OBO_DEPOT_ID = p_depot_id AND OBO_DELETED = 'N';
    IF v_state IS NULL OR v_state NOT IN ('PE', 'BK') THEN
      p_msg := 'El pedido ' || p_obo_id || ' no está pendiente ni reservado.';
      RETURN;
    END IF;
    PK_BOOKING.SP_DELETE_BOOKING_ORDER(p_obo_id, p_owner_id, p_depot_id, p_username, p_msg);
    UPDATE TOB_OUTBOUND_ORDERS SET OBO_STATE = 'PE', OBO_MODIFIED_BY = p_username, OBO_MODIFIED_ON = SYSDATE, OBO_VERSION = OBO_VERSION + 1
     WHERE OBO_ID = p_obo_id;
    COMMIT;
  END;
  PROCEDURE SP_RELEASE_ORDER(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_obo_id IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2) AS
    v_state VARCHAR2(5);
  BEGIN
    SELECT MAX(OBO_STATE) INTO v_state FROM TOB_OUTBOUND_ORDERS
     WHERE OBO_ID = p_obo_id AND OBO_OWNER_ID = p_owner_id AND OBO_DEPOT_ID = p_depot_id AND OBO_DELETED = 'N';
    IF v_state IS NULL OR v_state IN ('DS', 'CA') THEN
      p_msg := 'El pedido ' || p_obo_id || ' no se puede cancelar.';
      RETURN;
    END IF;
    PK_BOOKING.SP_DELETE_BOOKING_ORDER(p_obo_id, p_owner_id, p_depot_id, p_username, p_msg);
    UPDATE TOB_OUTBOUND_ORDERS SET OBO_STATE = 'CA', OBO_MODIFIED_BY = p_username, OBO_MODIFIED_ON = SYSDATE, OBO_VERSION = OBO_VERSION + 1
     WHERE OBO_ID = p_obo_id;
    COMMIT;
  END;
  PROCEDURE SP_PROCESSED_ORDER(p_outorders IN VARCHAR2, p_enabled OUT VARCHAR2, p_valid OUT VARCHAR2, p_disabled OUT VARCHAR2, p_notvalid OUT VARCHAR2) AS
    v_ok NUMBER := 0; v_bad NUMBER := 0;
  BEGIN
    FOR r IN (SELECT o.OBO_ID, o.OBO_ORDER, o.OBO_STATE,
                     (SELECT MIN(pl.POL_PROCESS_ID) FROM TOB_PROCESS_ORDERLINES pl JOIN TOB_PROCESS_ORDERS p ON p.PRO_ID = pl.POL_PROCESS_ID
                       WHERE pl.POL_OUTBOUNDORDER_ID = o.OBO_ID AND p.PRO_DELETED = 'N' AND p.PRO_STATE NOT IN ('CP', 'CA')) AS PRO_ID
                FROM TOB_OUTBOUND_ORDERS o
               WHERE INSTR(',' || REPLACE(p_outorders, ' ', '') || ',', ',' || o.OBO_ID || ',') > 0 AND o.OBO_DELETED = 'N')
    LOOP
      IF r.OBO_STATE IN ('PE', 'BK') AND r.PRO_ID IS NULL THEN
        p_valid := CASE WHEN p_valid IS NULL THEN '' ELSE p_valid || ',' END || r.OBO_ID;
        v_ok := v_ok + 1;
      ELSE
        p_notvalid := CASE WHEN p_notvalid IS NULL THEN '' ELSE p_notvalid || CHR(10) END || r.OBO_ORDER || ': '
                   || CASE WHEN r.PRO_ID IS NOT NULL THEN 'ya está en el proceso ' || r.PRO_ID ELSE 'estado ' || r.OBO_STATE END;
        v_bad := v_bad + 1;
      END IF;
    END LOOP;
    p_enabled := v_ok;
    p_disabled := v_bad;
  END;
  PROCEDURE SP_PRO_ORDERS_AND_LINES(p_action IN VARCHAR2, p_process_order_id IN NUMBER, p_process_type_id IN NUMBER, p_out_orders IN VARCHAR2,
      p_count_orders IN NUMBER, p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_description IN VARCHAR2, p_stage_type IN VARCHAR2,
      p_stage_id IN NUMBER, p_user IN VARCHAR2, p_msg OUT VARCHAR2) AS
    v_state VARCHAR2(5);
  BEGIN
    IF p_action = 'CREAR' THEN
      INSERT INTO TOB_PROCESS_ORDERS (PRO_ID, PRO_OWNER_ID, PRO_DEPOT_ID, PRO_DESCRIPTION, PRO_STATE, PRO_TYPE_ID, PRO_STAGE_TYPE, PRO_STAGE_ID,
                                      PRO_CREATED_BY, PRO_MODIFIED_BY)
      VALUES (p_process_order_id, p_owner_id, p_depot_id, p_description, 'PE', p_process_type_id, p_stage_type, p_stage_id, p_user, p_user);
    ELSE
      SELECT MAX(PRO_STATE) INTO v_state FROM TOB_PROCESS_ORDERS WHERE PRO_ID = p_process_order_id AND PRO_DELETED = 'N';
      IF v_state IS NULL OR v_state <> 'PE' THEN
        p_msg := 'El proceso ' || p_process_order_id || ' no está pendiente: no se puede modificar.';
        RETURN;
      END IF;
      UPDATE TOB_PROCESS_ORDERS SET PRO_DESCRIPTION = p_description, PRO_TYPE_ID = p_process_type_id, PRO_STAGE_TYPE = p_stage_type,
             PRO_STAGE_ID = p_stage_id, PRO_MODIFIED_BY = p_user, PRO_MODIFIED_ON = SYSDATE, PRO_VERSION = PRO_VERSION + 1
       WHERE PRO_ID = p_process_order_id;
      DELETE FROM TOB_PROCESS_ORDERLINES WHERE POL_PROCESS_ID = p_process_order_id
         AND INSTR(',' || REPLACE(p_out_orders, ' ', '') || ',', ',' || POL_OUTBOUNDORDER_ID || ',') = 0;
    END IF;
    INSERT INTO TOB_PROCESS_ORDERLINES (POL_PROCESS_ID, POL_OUTBOUNDORDER_ID, POL_CREATED_BY)
    SELECT p_process_order_id, o.OBO_ID, p_user FROM TOB_OUTBOUND_ORDERS o
     WHERE INSTR(',' || REPLACE(p_out_orders, ' ', '') || ',', ',' || o.OBO_ID || ',') > 0
       AND NOT EXISTS (SELECT 1 FROM TOB_PROCESS_ORDERLINES pl WHERE pl.POL_PROCESS_ID = p_process_order_id AND pl.POL_OUTBOUNDORDER_ID = o.OBO_ID);
    COMMIT;
    p_msg := 'EXIT_SUCCESS';
  END;
  PROCEDURE SP_CREATE_PACKING_SLIPS(p_out_orders IN VARCHAR2, p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_platform_id IN NUMBER,
      p_traficcontrol_id IN NUMBER, p_date IN DATE, p_note IN VARCHAR2, p_user IN VARCHAR2, p_processed OUT VARCHAR2,
      p_skipped OUT VARCHAR2, p_error OUT VARCHAR2, p_msg OUT VARCHAR2) AS
    v_count NUMBER := 0; v_cases NUMBER; v_tps NUMBER; v_tob NUMBER;
  BEGIN
    FOR r IN (SELECT o.OBO_ID, o.OBO_OWNER_ID, o.OBO_DEPOT_ID, t.OBT_CODE, c.CST_NAME FROM TOB_OUTBOUND_ORDERS o
                LEFT JOIN TMT_OUTBOUND_TYPES t ON t.OBT_ID = o.OBO_OUTBOUNDTYPE_ID
                LEFT JOIN TMT_CUSTOMERS c ON c.CST_ID = o.OBO_CUSTOMER_ID
               WHERE INSTR(',' || REPLACE(p_out_orders, ' ', '') || ',', ',' || o.OBO_ID || ',') > 0 AND o.OBO_DELETED = 'N')
    LOOP
      IF r.OBO_OWNER_ID <> p_owner_id OR r.OBO_DEPOT_ID <> p_depot_id THEN
        p_error := CASE WHEN p_error IS NULL THEN '' ELSE p_error || ',' END || r.OBO_ID;
      ELSE
        SELECT COUNT(*) INTO v_cases FROM TOB_CASES WHERE CSE_ORDER_ID = r.OBO_ID AND CSE_PACKING_SLIP_ID IS NULL AND CSE_DELETED = 'N';
        IF v_cases = 0 THEN
          p_skipped := CASE WHEN p_skipped IS NULL THEN '' ELSE p_skipped || ',' END || r.OBO_ID;
        ELSE
          INSERT INTO TIN_PACKING_SLIP (TPS_OWNER_ID, TPS_DEPOT_ID, TPS_ORDER_ID, TPS_ORDER_TYPE, TPS_DATE, TPS_TIME, TPS_PLATFORM_ID,
                                        TPS_TRAFICCONTROL_ID, TPS_NOTES, TPS_STATE, TPS_ISSUER, TPS_RECEIVER, TPS_CREATED_BY, TPS_MODIFIED_BY)
          VALUES (p_owner_id, p_depot_id, r.OBO_ID, r.OBT_CODE, NVL(p_date, SYSDATE), DATE_FORMAT(SYSDATE, '%H:%i'), p_platform_id,
                  p_traficcontrol_id, p_note, 'PE', p_user, r.CST_NAME, p_user, p_user);
          v_tps := LAST_INSERT_ID();
          UPDATE TOB_CASES SET CSE_PACKING_SLIP_ID = v_tps WHERE CSE_ORDER_ID = r.OBO_ID AND CSE_PACKING_SLIP_ID IS NULL AND CSE_DELETED = 'N';
          UPDATE TOB_OUTBOUND_ORDERLINES o SET o.OOL_QTY_PACKED = (SELECT NVL(SUM(c.CSE_QTY), 0) FROM TOB_CASES c
                 WHERE c.CSE_ORDER_ID = o.OOL_ORDER_ID AND c.CSE_ITEM_ID = o.OOL_ITEM_ID AND c.CSE_PACKING_SLIP_ID IS NOT NULL AND c.CSE_DELETED = 'N')
           WHERE o.OOL_ORDER_ID = r.OBO_ID;
          IF v_tob IS NULL THEN
            INSERT INTO TMT_TASKS (TSK_OWNER_ID, TSK_DEPOT_ID, TSK_TYPE_ID, TSK_STATE, TSK_TOTAL, TSK_PROGRESS, TSK_CREATED_BY)
            SELECT p_owner_id, p_depot_id, MIN(TTT_ID), 'PE', 0, 0, p_user FROM TMT_TASK_TYPES WHERE TTT_CODE = 'OB';
            INSERT INTO TOB_OUTBOUND_TASKS (TOB_TASK_ID, TOB_PACKING_SLIP_ID, TOB_PROCESS_ID, TOB_CASES, TOB_QTY, TOB_LOCATIONDST_TYPE, TOB_LOCATIONDST_ID, TOB_LOCATIONDST)
            VALUES (LAST_INSERT_ID(), v_tps, (SELECT MAX(POL_PROCESS_ID) FROM TOB_PROCESS_ORDERLINES WHERE POL_OUTBOUNDORDER_ID = r.OBO_ID), 0, 0,
                    'M', p_platform_id, (SELECT MAX(PTF_DESCRIPTION) FROM TLY_PLATFORMS WHERE PTF_ID = p_platform_id));
            v_tob := LAST_INSERT_ID();
          END IF;
          UPDATE TOB_OUTBOUND_TASKS SET TOB_CASES = TOB_CASES + v_cases,
                 TOB_QTY = TOB_QTY + (SELECT SUM(CSE_QTY) FROM TOB_CASES WHERE CSE_PACKING_SLIP_ID = v_tps) WHERE TOB_ID = v_tob;
          UPDATE TMT_TASKS SET TSK_TOTAL = TSK_TOTAL + 1 WHERE TSK_ID = (SELECT TOB_TASK_ID FROM TOB_OUTBOUND_TASKS WHERE TOB_ID = v_tob);
          INSERT INTO TOB_OUTBOUNDTASK_PSLIPS (OTP_OUTBOUNDTASK_ID, OTP_PACKINGSLIP_ID, OTP_CREATED_BY, OTP_MODIFIED_BY) VALUES (v_tob, v_tps, p_user, p_user);
          v_count := v_count + 1;
        END IF;
      END IF;
    END LOOP;
    p_processed := v_count;
    COMMIT;
    p_msg := 'EXIT_SUCCESS';
  END;
  PROCEDURE SP_PRO_USERTASKS_CHANGE(p_owner_id IN VARCHAR2, p_depot_id IN NUMBER, p_process_id IN VARCHAR2, p_task_types IN VARCHAR2,
      p_enable_tasks IN VARCHAR2, p_user_id IN NUMBER, p_uname IN VARCHAR2, p_msg OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_TASKS k SET k.TSK_USER_ID = p_user_id,
           k.TSK_ENABLED_DATE = CASE WHEN p_enable_tasks = 'Y' AND k.TSK_STATE = 'PE' THEN SYSDATE ELSE k.TSK_ENABLED_DATE END,
           k.TSK_STATE = CASE WHEN p_enable_tasks = 'Y' AND k.TSK_STATE = 'PE' THEN 'AC' ELSE k.TSK_STATE END
     WHERE k.TSK_OWNER_ID = p_owner_id AND k.TSK_DEPOT_ID = p_depot_id AND k.TSK_STATE IN ('PE', 'AC', 'PS')
       AND k.TSK_ID IN (SELECT p.TPK_TASK_ID FROM TOB_PICKING_TASKS p WHERE p.TPK_PROCESS_ORDER_ID = p_process_id)
       AND k.TSK_TYPE_ID IN (SELECT t.TTT_ID FROM TMT_TASK_TYPES t
                              WHERE INSTR(',' || REPLACE(p_task_types, ' ', '') || ',', ',' || t.TTT_CODE || ',') > 0);
    COMMIT;
    p_msg := 'EXIT_SUCCESS';
  END;
  PROCEDURE SP_OPENLPN_PICKINGTASK(p_tpk_id IN NUMBER, p_lpn_id IN NUMBER, p_uname IN VARCHAR2, p_msg OUT VARCHAR2) AS
    v_state VARCHAR2(5);
  BEGIN
    SELECT MAX(n.LPN_STATE) INTO v_state FROM TIN_LPNS n
      JOIN TOB_PICKING_TASKS p ON p.TPK_ID = p_tpk_id JOIN TMT_TASKS k ON k.TSK_ID = p.TPK_TASK_ID AND k.TSK_STATE IN ('PE', 'AC')
     WHERE n.LPN_ID = p_lpn_id AND n.LPN_OWNER_ID = k.TSK_OWNER_ID AND n.LPN_DEPOT_ID = k.TSK_DEPOT_ID AND n.LPN_DELETED = 'N';
    IF v_state IS NULL OR v_state IN ('TS', 'RT') THEN
      p_msg := 'El LPN no se puede abrir para la tarea ' || p_tpk_id || '.';
      RETURN;
    END IF;
    UPDATE TIN_LPNS n SET n.LPN_STATE = 'WI', n.LPN_MODIFIED_BY = p_uname, n.LPN_MODIFIED_ON = SYSDATE, n.LPN_VERSION = n.LPN_VERSION + 1,
           n.LPN_LOCATION_TYPE = NVL((SELECT TPK_LOCATIONDST_TYPE FROM TOB_PICKING_TASKS WHERE TPK_ID = p_tpk_id), n.LPN_LOCATION_TYPE),
           n.LPN_LOCATION_ID = NVL((SELECT TPK_LOCATIONDST_ID FROM TOB_PICKING_TASKS WHERE TPK_ID = p_tpk_id), n.LPN_LOCATION_ID)
     WHERE n.LPN_ID = p_lpn_id;
    COMMIT;
    p_msg := 'EXIT_SUCCESS';
  END;
  PROCEDURE SP_PRO_PICKING_MANYLINES(p_tpkid IN NUMBER, p_lpndstid IN NUMBER, p_linesandqty IN VARCHAR2, p_user IN VARCHAR2, p_msg OUT VARCHAR2) AS
    v_task NUMBER; v_lpn VARCHAR2(50); v_rest VARCHAR2(4000); v_pair VARCHAR2(100); v_line NUMBER; v_qty NUMBER; v_free NUMBER;
  BEGIN
    SELECT MAX(p.TPK_TASK_ID) INTO v_task FROM TOB_PICKING_TASKS p JOIN TMT_TASKS k ON k.TSK_ID = p.TPK_TASK_ID
     WHERE p.TPK_ID = p_tpkid AND k.TSK_STATE IN ('PE', 'AC');
    SELECT MAX(LPN_CODE) INTO v_lpn FROM TIN_LPNS WHERE LPN_ID = p_lpndstid AND LPN_STATE = 'WI';
    IF v_task IS NULL OR v_lpn IS NULL THEN
      p_msg := 'La tarea ' || p_tpkid || ' no está abierta o el LPN no está abierto para ella.';
      RETURN;
    END IF;
    v_rest := REPLACE(p_linesandqty, ' ', '') || ';';
    WHILE LENGTH(v_rest) > 1 LOOP
      v_pair := SUBSTR(v_rest, 1, INSTR(v_rest, ';') - 1);
      v_rest := SUBSTR(v_rest, INSTR(v_rest, ';') + 1);
      v_line := SUBSTR(v_pair, 1, INSTR(v_pair, ':') - 1);
      v_qty := REPLACE(SUBSTR(v_pair, INSTR(v_pair, ':') + 1), ',', '.');
      SELECT MAX(TPL_QTY - TPL_QTY_SELECTED) INTO v_free FROM TOB_PICKING_TASKLINES WHERE TPL_ID = v_line AND TPL_TASK_ID = v_task;
      IF v_free IS NULL OR v_qty <= 0 OR v_qty > v_free THEN
        ROLLBACK;
        p_msg := 'La línea ' || v_line || ' no admite ' || v_qty || ' unidades (pendientes ' || NVL(v_free, 0) || ').';
        RETURN;
      END IF;
      UPDATE TOB_PICKING_TASKLINES SET TPL_QTY_SELECTED = TPL_QTY_SELECTED + v_qty, TPL_LPN_DST = v_lpn WHERE TPL_ID = v_line;
    END LOOP;
    UPDATE TOB_OUTBOUND_ORDERLINES o SET o.OOL_QTY_PICKED = (SELECT SUM(l.TPL_QTY_SELECTED) FROM TOB_PICKING_TASKLINES l WHERE l.TPL_ORDER_ID = o.OOL_ORDER_ID AND l.TPL_ITEM_ID = o.OOL_ITEM_ID)
     WHERE (o.OOL_ORDER_ID, o.OOL_ITEM_ID) IN (SELECT TPL_ORDER_ID, TPL_ITEM_ID FROM TOB_PICKING_TASKLINES WHERE TPL_TASK_ID = v_task);
    UPDATE TMT_TASKS SET TSK_STATE = 'AC', TSK_ENABLED_DATE = NVL(TSK_ENABLED_DATE, SYSDATE) WHERE TSK_ID = v_task AND TSK_STATE = 'PE';
    COMMIT;
    p_msg := 'EXIT_SUCCESS';
  END;
END;
//
DELIMITER ;
