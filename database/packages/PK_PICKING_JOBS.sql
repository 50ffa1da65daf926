SET sql_mode=ORACLE;
-- PK_PICKING_JOBS: the picking tasks of a picking process, made from its booked stock (009 QueryTobProcessOrdersForm_Mod,
-- "Procesar pedidos", through IServiceOutbound.SpProcessOrdersVld / SpProcessOrders).
-- The booked stock of a process is what its orders booked (TIN_LPN_BOOKINGS type 'O', LPB_ORDER_ID one of its orders)
-- and what was booked for the process itself (type 'P', LPB_REFERENCE its id), which goes to the process's order lines
-- of that item, in order, up to what each line asks for beyond its own bookings.
-- SP_CREATE_PICKING_JOBS makes one picking task an order: a pending warehouse task of type PK (TMT_TASKS, the order's
-- priority, its units as total) carried by a TOB_PICKING_TASKS row whose destination is the process's stage (type,
-- id and name), and one line (TOB_PICKING_TASKLINES) a booking, from the booked LPN. The process and its orders go
-- to picking (PK). p_STRATEGY_ID, when given, names an active outbound strategy (TOB_STRATEGIES) of the owner and depot;
-- the stock itself was chosen at booking.
-- SP_CREATE_PICKING_JOBS_VLD says whether that can be done: p_MSG is EXIT_SUCCESS, else the message to show.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_PICKING_JOBS AS
  PROCEDURE SP_CREATE_PICKING_JOBS_VLD(p_PROCESS_ORDER_ID IN NUMBER, p_OWNER_ID IN NUMBER, p_DEPOT_ID IN NUMBER, p_STRATEGY_ID IN NUMBER,
      p_MSG OUT VARCHAR2);
  PROCEDURE SP_CREATE_PICKING_JOBS(p_PROCESS_ORDER_ID IN NUMBER, p_OWNER_ID IN NUMBER, p_DEPOT_ID IN NUMBER, p_STRATEGY_ID IN NUMBER,
      p_UNAME IN VARCHAR2, p_MSG OUT VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_PICKING_JOBS AS
  PROCEDURE SP_CREATE_PICKING_JOBS_VLD(p_PROCESS_ORDER_ID IN NUMBER, p_OWNER_ID IN NUMBER, p_DEPOT_ID IN NUMBER, p_STRATEGY_ID IN NUMBER,
      p_MSG OUT VARCHAR2) AS
      v_state VARCHAR2(5); v_stage VARCHAR2(5); v_tasks NUMBER; v_booked NUMBER; v_strategy NUMBER;
  BEGIN
      SELECT MAX(PRO_STATE), MAX(PRO_STAGE_TYPE) INTO v_state, v_stage FROM TOB_PROCESS_ORDERS
       WHERE PRO_ID = p_PROCESS_ORDER_ID AND PRO_OWNER_ID = p_OWNER_ID AND PRO_DEPOT_ID = p_DEPOT_ID AND PRO_DELETED = 'N';
      IF v_state IS NULL THEN
          p_MSG := 'El proceso ' || p_PROCESS_ORDER_ID || ' no existe en este propietario y almacén.';
          RETURN;
      END IF;
      SELECT COUNT(*) INTO v_tasks FROM TOB_PICKING_TASKS p JOIN TMT_TASKS k ON k.TSK_ID = p.TPK_TASK_ID
       WHERE p.TPK_PROCESS_ORDER_ID = p_PROCESS_ORDER_ID AND k.TSK_STATE <> 'CA' AND k.TSK_DELETED = 'N';
      IF v_tasks > 0 THEN
          p_MSG := 'El proceso ' || p_PROCESS_ORDER_ID || ' ya tiene ' || v_tasks || ' tareas de picking.';
          RETURN;
      END IF;
      IF v_state NOT IN ('PE', 'BK') THEN
          p_MSG := 'El proceso ' || p_PROCESS_ORDER_ID || ' no está pendiente ni reservado: no se pueden crear sus tareas de picking.';
          RETURN;
      END IF;
      IF v_stage IS NULL OR v_stage NOT IN ('Z', 'M') THEN
          p_MSG := 'El proceso ' || p_PROCESS_ORDER_ID || ' no tiene ubicación de alistamiento (zona o muelle) a donde llevar el picking.';
          RETURN;
      END IF;
      IF p_STRATEGY_ID IS NOT NULL THEN
          SELECT COUNT(*) INTO v_strategy FROM TOB_STRATEGIES
           WHERE STR_ID = p_STRATEGY_ID AND STR_OWNER_ID = p_OWNER_ID AND STR_DEPOT_ID = p_DEPOT_ID AND STR_STATE = 'A' AND STR_DELETED = 'N';
          IF v_strategy = 0 THEN
              p_MSG := 'La estrategia ' || p_STRATEGY_ID || ' no está activa en este propietario y almacén.';
              RETURN;
          END IF;
      END IF;
      SELECT COUNT(*) INTO v_booked FROM TIN_LPN_BOOKINGS b
       WHERE b.LPB_DELETED = 'N' AND b.LPB_QTY > 0
         AND ((b.LPB_TYPE_REFERENCE = 'O' AND b.LPB_ORDER_ID IN (SELECT POL_OUTBOUNDORDER_ID FROM TOB_PROCESS_ORDERLINES WHERE POL_PROCESS_ID = p_PROCESS_ORDER_ID))
           OR (b.LPB_TYPE_REFERENCE = 'P' AND b.LPB_REFERENCE = CAST(p_PROCESS_ORDER_ID AS CHAR)));
      IF v_booked = 0 THEN
          p_MSG := 'El proceso ' || p_PROCESS_ORDER_ID || ' no tiene existencias reservadas: reserve sus pedidos antes de crear las tareas de picking.';
          RETURN;
      END IF;
      p_MSG := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_CREATE_PICKING_JOBS(p_PROCESS_ORDER_ID IN NUMBER, p_OWNER_ID IN NUMBER, p_DEPOT_ID IN NUMBER, p_STRATEGY_ID IN NUMBER,
      p_UNAME IN VARCHAR2, p_MSG OUT VARCHAR2) AS
      v_type NUMBER; v_stage_type VARCHAR2(5); v_stage_id NUMBER; v_stage VARCHAR2(100);
      v_task NUMBER; v_tpk NUMBER; v_left NUMBER; v_take NUMBER; v_lpn VARCHAR2(50);
  BEGIN
      SP_CREATE_PICKING_JOBS_VLD(p_PROCESS_ORDER_ID, p_OWNER_ID, p_DEPOT_ID, p_STRATEGY_ID, p_MSG);
      IF p_MSG <> 'EXIT_SUCCESS' THEN
          RETURN;
      END IF;
      SELECT MIN(TTT_ID) INTO v_type FROM TMT_TASK_TYPES WHERE TTT_CODE = 'PK' AND TTT_DELETED = 'N';
      SELECT PRO_STAGE_TYPE, PRO_STAGE_ID,
             CASE PRO_STAGE_TYPE WHEN 'Z' THEN (SELECT a.TRA_DESCRIPTION FROM TLY_TRAFFIC_AREAS a WHERE a.TRA_ID = PRO_STAGE_ID)
                                 ELSE (SELECT f.PTF_DESCRIPTION FROM TLY_PLATFORMS f WHERE f.PTF_ID = PRO_STAGE_ID) END
        INTO v_stage_type, v_stage_id, v_stage FROM TOB_PROCESS_ORDERS WHERE PRO_ID = p_PROCESS_ORDER_ID;
      -- What the process's own bookings give each order line of their item, up to what the line asks beyond its order's bookings.
      CREATE TEMPORARY TABLE IF NOT EXISTS TMP_PICKING_JOBS (ORDER_ID BIGINT, ITEM_ID BIGINT, LPN_CODE VARCHAR(50), QTY DECIMAL(18,6));
      DELETE FROM TMP_PICKING_JOBS;
      INSERT INTO TMP_PICKING_JOBS (ORDER_ID, ITEM_ID, LPN_CODE, QTY)
      SELECT b.LPB_ORDER_ID, i.LPI_ITEM_ID, n.LPN_CODE, b.LPB_QTY FROM TIN_LPN_BOOKINGS b
        JOIN TIN_LPNITEMS i ON i.LPI_ID = b.LPB_LPNITEM_ID JOIN TIN_LPNS n ON n.LPN_ID = i.LPI_LPN_ID
       WHERE b.LPB_TYPE_REFERENCE = 'O' AND b.LPB_DELETED = 'N' AND b.LPB_QTY > 0
         AND b.LPB_ORDER_ID IN (SELECT POL_OUTBOUNDORDER_ID FROM TOB_PROCESS_ORDERLINES WHERE POL_PROCESS_ID = p_PROCESS_ORDER_ID);
      FOR b IN (SELECT i.LPI_ITEM_ID AS ITEM_ID, n.LPN_CODE, b.LPB_QTY AS QTY FROM TIN_LPN_BOOKINGS b
                  JOIN TIN_LPNITEMS i ON i.LPI_ID = b.LPB_LPNITEM_ID JOIN TIN_LPNS n ON n.LPN_ID = i.LPI_LPN_ID
                 WHERE b.LPB_TYPE_REFERENCE = 'P' AND b.LPB_REFERENCE = CAST(p_PROCESS_ORDER_ID AS CHAR) AND b.LPB_DELETED = 'N' AND b.LPB_QTY > 0
                 ORDER BY b.LPB_ID) LOOP
          v_left := b.QTY;
          FOR l IN (SELECT l.OOL_ORDER_ID AS ORDER_ID, SUM(l.OOL_QTY) AS QTY FROM TOB_OUTBOUND_ORDERLINES l
                      JOIN TOB_PROCESS_ORDERLINES pl ON pl.POL_OUTBOUNDORDER_ID = l.OOL_ORDER_ID AND pl.POL_PROCESS_ID = p_PROCESS_ORDER_ID
                     WHERE l.OOL_ITEM_ID = b.ITEM_ID AND l.OOL_DELETED = 'N' GROUP BY l.OOL_ORDER_ID ORDER BY l.OOL_ORDER_ID) LOOP
              EXIT WHEN v_left <= 0;
              SELECT l.QTY - NVL(SUM(t.QTY), 0) INTO v_take FROM TMP_PICKING_JOBS t WHERE t.ORDER_ID = l.ORDER_ID AND t.ITEM_ID = b.ITEM_ID;
              v_take := LEAST(v_left, v_take);
              IF v_take > 0 THEN
                  INSERT INTO TMP_PICKING_JOBS (ORDER_ID, ITEM_ID, LPN_CODE, QTY) VALUES (l.ORDER_ID, b.ITEM_ID, b.LPN_CODE, v_take);
                  v_left := v_left - v_take;
              END IF;
          END LOOP;
      END LOOP;
      FOR o IN (SELECT t.ORDER_ID, NVL(MAX(o.OBO_PRIORITY), 0) AS PRIORITY, SUM(t.QTY) AS QTY FROM TMP_PICKING_JOBS t
                  JOIN TOB_OUTBOUND_ORDERS o ON o.OBO_ID = t.ORDER_ID GROUP BY t.ORDER_ID ORDER BY t.ORDER_ID) LOOP
          INSERT INTO TMT_TASKS (TSK_OWNER_ID, TSK_DEPOT_ID, TSK_TYPE_ID, TSK_STATE, TSK_PRIORITY, TSK_TOTAL, TSK_PROGRESS, TSK_CREATED_BY)
          VALUES (p_OWNER_ID, p_DEPOT_ID, v_type, 'PE', o.PRIORITY, o.QTY, 0, p_UNAME);
          v_task := LAST_INSERT_ID();
          SELECT NVL(MAX(TPK_ID), 0) + 1 INTO v_tpk FROM TOB_PICKING_TASKS;
          INSERT INTO TOB_PICKING_TASKS (TPK_ID, TPK_TASK_ID, TPK_PROCESS_ORDER_ID, TPK_LOCATIONDST_TYPE, TPK_LOCATIONDST_ID, TPK_LOCATIONDST,
                                         TPK_CREATED_BY, TPK_MODIFIED_BY)
          VALUES (v_tpk, v_task, p_PROCESS_ORDER_ID, v_stage_type, v_stage_id, v_stage, p_UNAME, p_UNAME);
          INSERT INTO TOB_PICKING_TASKLINES (TPL_TASK_ID, TPL_PROCESS_ID, TPL_ORDER_ID, TPL_ITEM_ID, TPL_LPN_SRC, TPL_QTY)
          SELECT v_task, p_PROCESS_ORDER_ID, t.ORDER_ID, t.ITEM_ID, t.LPN_CODE, t.QTY FROM TMP_PICKING_JOBS t
           WHERE t.ORDER_ID = o.ORDER_ID ORDER BY t.ITEM_ID, t.LPN_CODE;
          UPDATE TOB_OUTBOUND_ORDERS SET OBO_STATE = 'PK', OBO_MODIFIED_BY = p_UNAME, OBO_MODIFIED_ON = SYSDATE, OBO_VERSION = OBO_VERSION + 1
           WHERE OBO_ID = o.ORDER_ID;
      END LOOP;
      DROP TEMPORARY TABLE TMP_PICKING_JOBS;
      UPDATE TOB_PROCESS_ORDERS SET PRO_STATE = 'PK', PRO_MODIFIED_BY = p_UNAME, PRO_MODIFIED_ON = SYSDATE, PRO_VERSION = PRO_VERSION + 1
       WHERE PRO_ID = p_PROCESS_ORDER_ID;
      COMMIT;
      p_MSG := 'EXIT_SUCCESS';
  END;
END;
//
DELIMITER ;
