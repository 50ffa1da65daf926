SET sql_mode=ORACLE;
-- PK_PICKING_AUDIT: the audit of a picking process by reading what its tasks picked (009
-- PickingTaskReaderValidatingCasesForm). MariaDB has no ref cursors: each procedure ends with a SELECT, which the
-- Oracle stand-in hands to p_cursor. A quantity function (TMT_RULE_QUANTITY_FUNCTIONS) belongs to a task type;
-- the tasks audited with it are the process's tasks of that type. Task ids are comma-separated. A line's cases are
-- its units over the item's packaging (MAI_PACKAGING, 1 when it has none).
-- SP_PROCESS_RQF_VO1: the quantity functions of the process's task types.
-- SP_QRY_PROCESS_TASKS_VO1 / SP_QRY_PROCESS_TASKLINES_VO1: the tasks, and the lines of the listed tasks summed by
-- item (to pick, picked and audited, in units and cases; ORDEN_LECTURA 3 once audited in full, else 2).
-- SP_AUDIT_PICKING_TASKS: adds p_qty audited units of the item read (SKU or SKU2) to the listed tasks' lines, line
-- after line, never past what each picked; the row tells this read's units and cases (audited, and so as many of the
-- picked), the tasks' audited and picked totals and COMPLETE 'Y' once every picked unit is audited.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_PICKING_AUDIT AS
  PROCEDURE SP_PROCESS_RQF_VO1(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_process_id IN NUMBER);
  PROCEDURE SP_QRY_PROCESS_TASKS_VO1(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_process_id IN NUMBER, p_rul_qty_function IN NUMBER,
      p_sort_expression IN VARCHAR2, p_skip IN NUMBER, p_take IN NUMBER, p_count_rows OUT NUMBER);
  PROCEDURE SP_QRY_PROCESS_TASKLINES_VO1(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_tpk_ids IN VARCHAR2,
      p_sort_expression IN VARCHAR2, p_skip IN NUMBER, p_take IN NUMBER, p_count_rows OUT NUMBER);
  PROCEDURE SP_AUDIT_PICKING_TASKS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_tpk_ids IN VARCHAR2, p_rul_qty_function IN NUMBER,
      p_mai_sku IN VARCHAR2, p_qty IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_PICKING_AUDIT AS
  PROCEDURE SP_PROCESS_RQF_VO1(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_process_id IN NUMBER) AS
  BEGIN
      SELECT f.RQF_ID, f.RQF_NAME FROM TMT_RULE_QUANTITY_FUNCTIONS f
       WHERE f.RQF_DELETED = 'N'
         AND f.RQF_TASK_TYPE_ID IN (SELECT k.TSK_TYPE_ID FROM TOB_PICKING_TASKS p JOIN TMT_TASKS k ON k.TSK_ID = p.TPK_TASK_ID
                                     WHERE p.TPK_PROCESS_ORDER_ID = p_process_id AND k.TSK_OWNER_ID = p_owner_id AND k.TSK_DEPOT_ID = p_depot_id)
       ORDER BY f.RQF_ID;
  END;

  PROCEDURE SP_QRY_PROCESS_TASKS_VO1(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_process_id IN NUMBER, p_rul_qty_function IN NUMBER,
      p_sort_expression IN VARCHAR2, p_skip IN NUMBER, p_take IN NUMBER, p_count_rows OUT NUMBER) AS
  BEGIN
      SELECT COUNT(*) INTO p_count_rows FROM VOB_PICKING_TASKS_VO1 v JOIN TMT_TASKS k ON k.TSK_ID = v.TSK_ID
       WHERE v.TPK_PROCESS_ORDER_ID = p_process_id AND k.TSK_OWNER_ID = p_owner_id AND k.TSK_DEPOT_ID = p_depot_id AND k.TSK_STATE <> 'CA'
         AND k.TSK_TYPE_ID = (SELECT RQF_TASK_TYPE_ID FROM TMT_RULE_QUANTITY_FUNCTIONS WHERE RQF_ID = p_rul_qty_function);
      SELECT v.TPK_ID, v.TSK_ID, v.TSK_NAME, v.TSK_STATE, v.TST_DESCRIPTION, v.TPL_QTY, v.TPL_QTY_SELECTED, v.TPL_QTY_VALIDATED
        FROM VOB_PICKING_TASKS_VO1 v JOIN TMT_TASKS k ON k.TSK_ID = v.TSK_ID
       WHERE v.TPK_PROCESS_ORDER_ID = p_process_id AND k.TSK_OWNER_ID = p_owner_id AND k.TSK_DEPOT_ID = p_depot_id AND k.TSK_STATE <> 'CA'
         AND k.TSK_TYPE_ID = (SELECT RQF_TASK_TYPE_ID FROM TMT_RULE_QUANTITY_FUNCTIONS WHERE RQF_ID = p_rul_qty_function)
       ORDER BY v.TPK_ID;
  END;

  PROCEDURE SP_QRY_PROCESS_TASKLINES_VO1(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_tpk_ids IN VARCHAR2,
      p_sort_expression IN VARCHAR2, p_skip IN NUMBER, p_take IN NUMBER, p_count_rows OUT NUMBER) AS
  BEGIN
      SELECT COUNT(DISTINCT l.TPL_ITEM_ID) INTO p_count_rows FROM TOB_PICKING_TASKLINES l JOIN TOB_PICKING_TASKS p ON p.TPK_TASK_ID = l.TPL_TASK_ID
       WHERE INSTR(',' || REPLACE(p_tpk_ids, ' ', '') || ',', ',' || p.TPK_ID || ',') > 0;
      SELECT MIN(p.TPK_ID) AS TPK_ID, MIN(l.TPL_ID) AS TPL_ID, i.MAI_SKU, i.MAI_SKU2, i.MAI_DESCRIPTION,
             SUM(l.TPL_QTY) AS TPL_QTY, SUM(l.TPL_QTY_SELECTED) AS TPL_QTY_SELECTED, SUM(NVL(l.TPL_COUNTER, 0)) AS TPL_QTY_VALIDATED,
             SUM(l.TPL_QTY) / MAX(CASE WHEN NVL(i.MAI_PACKAGING, 0) > 0 THEN i.MAI_PACKAGING ELSE 1 END) AS TPL_QTYCS,
             SUM(l.TPL_QTY_SELECTED) / MAX(CASE WHEN NVL(i.MAI_PACKAGING, 0) > 0 THEN i.MAI_PACKAGING ELSE 1 END) AS TPL_QTYCS_SELECTED,
             SUM(NVL(l.TPL_COUNTER, 0)) / MAX(CASE WHEN NVL(i.MAI_PACKAGING, 0) > 0 THEN i.MAI_PACKAGING ELSE 1 END) AS TPL_QTYCS_VALIDATED,
             CASE WHEN SUM(NVL(l.TPL_COUNTER, 0)) >= SUM(l.TPL_QTY_SELECTED) THEN 3 ELSE 2 END AS ORDEN_LECTURA
        FROM TOB_PICKING_TASKLINES l
        JOIN TOB_PICKING_TASKS p ON p.TPK_TASK_ID = l.TPL_TASK_ID
        JOIN TMT_ITEMS i ON i.MAI_ID = l.TPL_ITEM_ID
       WHERE INSTR(',' || REPLACE(p_tpk_ids, ' ', '') || ',', ',' || p.TPK_ID || ',') > 0
       GROUP BY i.MAI_ID, i.MAI_SKU, i.MAI_SKU2, i.MAI_DESCRIPTION
       ORDER BY MIN(l.TPL_ID);
  END;

  PROCEDURE SP_AUDIT_PICKING_TASKS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_tpk_ids IN VARCHAR2, p_rul_qty_function IN NUMBER,
      p_mai_sku IN VARCHAR2, p_qty IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2) AS
      v_item NUMBER; v_sku VARCHAR2(100); v_pack NUMBER; v_free NUMBER; v_left NUMBER; v_take NUMBER; v_done NUMBER; v_picked NUMBER;
  BEGIN
      SELECT MAX(i.MAI_ID), MAX(i.MAI_SKU), MAX(CASE WHEN NVL(i.MAI_PACKAGING, 0) > 0 THEN i.MAI_PACKAGING ELSE 1 END)
        INTO v_item, v_sku, v_pack FROM TMT_ITEMS i
       WHERE i.MAI_OWNER_ID = p_owner_id AND (i.MAI_SKU = p_mai_sku OR i.MAI_SKU2 = p_mai_sku)
         AND EXISTS (SELECT 1 FROM TOB_PICKING_TASKLINES l JOIN TOB_PICKING_TASKS p ON p.TPK_TASK_ID = l.TPL_TASK_ID
                      WHERE l.TPL_ITEM_ID = i.MAI_ID AND INSTR(',' || REPLACE(p_tpk_ids, ' ', '') || ',', ',' || p.TPK_ID || ',') > 0);
      IF v_item IS NULL THEN
          p_msg := 'El SKU ' || p_mai_sku || ' no está en las tareas.';
          RETURN;
      END IF;
      SELECT SUM(l.TPL_QTY_SELECTED - NVL(l.TPL_COUNTER, 0)) INTO v_free FROM TOB_PICKING_TASKLINES l JOIN TOB_PICKING_TASKS p ON p.TPK_TASK_ID = l.TPL_TASK_ID
       WHERE l.TPL_ITEM_ID = v_item AND INSTR(',' || REPLACE(p_tpk_ids, ' ', '') || ',', ',' || p.TPK_ID || ',') > 0;
      IF p_qty <= 0 OR p_qty > v_free THEN
          p_msg := 'La cantidad ' || p_qty || ' supera lo alistado sin auditar del SKU ' || v_sku || ' (' || v_free || ').';
          RETURN;
      END IF;
      v_left := p_qty;
      FOR r IN (SELECT l.TPL_ID, l.TPL_QTY_SELECTED - NVL(l.TPL_COUNTER, 0) AS FREE FROM TOB_PICKING_TASKLINES l
                  JOIN TOB_PICKING_TASKS p ON p.TPK_TASK_ID = l.TPL_TASK_ID
                 WHERE l.TPL_ITEM_ID = v_item AND INSTR(',' || REPLACE(p_tpk_ids, ' ', '') || ',', ',' || p.TPK_ID || ',') > 0
                 ORDER BY l.TPL_ID)
      LOOP
          v_take := LEAST(v_left, r.FREE);
          IF v_take > 0 THEN
              UPDATE TOB_PICKING_TASKLINES SET TPL_COUNTER = NVL(TPL_COUNTER, 0) + v_take WHERE TPL_ID = r.TPL_ID;
              v_left := v_left - v_take;
          END IF;
      END LOOP;
      SELECT SUM(NVL(l.TPL_COUNTER, 0)), SUM(l.TPL_QTY_SELECTED) INTO v_done, v_picked FROM TOB_PICKING_TASKLINES l
        JOIN TOB_PICKING_TASKS p ON p.TPK_TASK_ID = l.TPL_TASK_ID
       WHERE INSTR(',' || REPLACE(p_tpk_ids, ' ', '') || ',', ',' || p.TPK_ID || ',') > 0;
      p_msg := 'EXIT_SUCCESS';
      SELECT p_qty AS QTY_VALIDATED, v_done AS PROCESSQTY_VALIDATED, p_qty / v_pack AS QTY_VALIDATED_PCK,
             p_qty AS QTY_COLLECTED, v_picked AS PROCESSQTY_COLLECTED, p_qty / v_pack AS QTY_COLLECTED_PCK,
             (SELECT SUM(NVL(l.TPL_COUNTER, 0) / CASE WHEN NVL(i.MAI_PACKAGING, 0) > 0 THEN i.MAI_PACKAGING ELSE 1 END)
                FROM TOB_PICKING_TASKLINES l JOIN TOB_PICKING_TASKS p ON p.TPK_TASK_ID = l.TPL_TASK_ID JOIN TMT_ITEMS i ON i.MAI_ID = l.TPL_ITEM_ID
               WHERE INSTR(',' || REPLACE(p_tpk_ids, ' ', '') || ',', ',' || p.TPK_ID || ',') > 0) AS PROCESSQTY_VALIDATED_PCK,
             (SELECT SUM(l.TPL_QTY_SELECTED / CASE WHEN NVL(i.MAI_PACKAGING, 0) > 0 THEN i.MAI_PACKAGING ELSE 1 END)
                FROM TOB_PICKING_TASKLINES l JOIN TOB_PICKING_TASKS p ON p.TPK_TASK_ID = l.TPL_TASK_ID JOIN TMT_ITEMS i ON i.MAI_ID = l.TPL_ITEM_ID
               WHERE INSTR(',' || REPLACE(p_tpk_ids, ' ', '') || ',', ',' || p.TPK_ID || ',') > 0) AS PROCESSQTY_COLLECTED_PCK,
             v_sku AS MAI_SKU, CASE WHEN v_done >= v_picked THEN 'Y' ELSE 'N' END AS COMPLETE
        FROM DUAL;
  END;
END;
//
DELIMITER ;
