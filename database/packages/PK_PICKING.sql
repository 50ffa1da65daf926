SET sql_mode=ORACLE;
-- PK_PICKING: picking task procedures called through ContextOutbound (009 ElvoVan task screen).
-- A picking task (TOB_PICKING_TASKS) carries a warehouse task (TMT_TASKS, TPK_TASK_ID) whose lines
-- (TOB_PICKING_TASKLINES.TPL_TASK_ID) it picks. Only open tasks (PE pending, AC active) are split or merged.
-- SP_SPLIT_PICKING_TASK moves the lines whose ids p_PICKINGLINESID lists (comma-separated) to a new pending
-- task of the same type, priority and process; some lines must stay with the task.
-- SP_MERGE_PICKING_TASK moves the lines of the tasks p_MERGEIDS lists (TPK_IDs, comma-separated) into the task
-- p_PICKINGTASKID and cancels them; p_PROCESSED is how many were merged, p_SKIPPED the ids left (closed or of
-- another process). p_MSG is EXIT_SUCCESS, else the message to show.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_PICKING AS
  PROCEDURE SP_SPLIT_PICKING_TASK(p_OWNERID IN NUMBER, p_DEPOTID IN NUMBER, p_PROCESSID IN NUMBER, p_PICKINGTASKID IN NUMBER,
      p_PICKINGLINESID IN VARCHAR2, p_UNAME IN VARCHAR2, p_MSG OUT VARCHAR2);
  PROCEDURE SP_MERGE_PICKING_TASK(p_OWNERID IN NUMBER, p_DEPOTID IN NUMBER, p_PROCESSID IN NUMBER, p_PICKINGTASKID IN NUMBER,
      p_MERGEIDS IN VARCHAR2, p_UNAME IN VARCHAR2, p_PROCESSED OUT VARCHAR2, p_SKIPPED OUT VARCHAR2, p_MSG OUT VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_PICKING AS
  PROCEDURE SP_SPLIT_PICKING_TASK(p_OWNERID IN NUMBER, p_DEPOTID IN NUMBER, p_PROCESSID IN NUMBER, p_PICKINGTASKID IN NUMBER,
      p_PICKINGLINESID IN VARCHAR2, p_UNAME IN VARCHAR2, p_MSG OUT VARCHAR2) AS
      v_task NUMBER; v_all NUMBER; v_moved NUMBER; v_new NUMBER; v_tpk NUMBER;
  BEGIN
      SELECT MAX(p.TPK_TASK_ID) INTO v_task FROM TOB_PICKING_TASKS p JOIN TMT_TASKS k ON k.TSK_ID = p.TPK_TASK_ID
       WHERE p.TPK_ID = p_PICKINGTASKID AND p.TPK_PROCESS_ORDER_ID = p_PROCESSID AND k.TSK_STATE IN ('PE', 'AC');
      IF v_task IS NULL THEN
          p_MSG := 'La tarea ' || p_PICKINGTASKID || ' no está abierta en el proceso ' || p_PROCESSID || '.';
          RETURN;
      END IF;
      SELECT COUNT(*), SUM(CASE WHEN INSTR(',' || REPLACE(p_PICKINGLINESID, ' ', '') || ',', ',' || TPL_ID || ',') > 0 THEN 1 ELSE 0 END)
        INTO v_all, v_moved FROM TOB_PICKING_TASKLINES WHERE TPL_TASK_ID = v_task;
      IF NVL(v_moved, 0) = 0 OR v_moved = v_all THEN
          p_MSG := 'Seleccione algunas líneas de la tarea, no todas.';
          RETURN;
      END IF;
      INSERT INTO TMT_TASKS (TSK_OWNER_ID, TSK_DEPOT_ID, TSK_TYPE_ID, TSK_STATE, TSK_PRIORITY, TSK_CREATED_BY)
      SELECT p_OWNERID, p_DEPOTID, TSK_TYPE_ID, 'PE', TSK_PRIORITY, p_UNAME FROM TMT_TASKS WHERE TSK_ID = v_task;
      v_new := LAST_INSERT_ID();
      SELECT NVL(MAX(TPK_ID), 0) + 1 INTO v_tpk FROM TOB_PICKING_TASKS;
      INSERT INTO TOB_PICKING_TASKS (TPK_ID, TPK_TASK_ID, TPK_PROCESS_ORDER_ID, TPK_LOCATIONDST_TYPE, TPK_LOCATIONDST_ID, TPK_LOCATIONDST,
                                     TPK_CREATED_BY, TPK_MODIFIED_BY)
      SELECT v_tpk, v_new, TPK_PROCESS_ORDER_ID, TPK_LOCATIONDST_TYPE, TPK_LOCATIONDST_ID, TPK_LOCATIONDST, p_UNAME, p_UNAME
        FROM TOB_PICKING_TASKS WHERE TPK_ID = p_PICKINGTASKID;
      UPDATE TOB_PICKING_TASKLINES SET TPL_TASK_ID = v_new
       WHERE TPL_TASK_ID = v_task AND INSTR(',' || REPLACE(p_PICKINGLINESID, ' ', '') || ',', ',' || TPL_ID || ',') > 0;
      p_MSG := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_MERGE_PICKING_TASK(p_OWNERID IN NUMBER, p_DEPOTID IN NUMBER, p_PROCESSID IN NUMBER, p_PICKINGTASKID IN NUMBER,
      p_MERGEIDS IN VARCHAR2, p_UNAME IN VARCHAR2, p_PROCESSED OUT VARCHAR2, p_SKIPPED OUT VARCHAR2, p_MSG OUT VARCHAR2) AS
      v_task NUMBER; v_count NUMBER := 0; v_skipped VARCHAR2(4000);
  BEGIN
      SELECT MAX(p.TPK_TASK_ID) INTO v_task FROM TOB_PICKING_TASKS p JOIN TMT_TASKS k ON k.TSK_ID = p.TPK_TASK_ID
       WHERE p.TPK_ID = p_PICKINGTASKID AND p.TPK_PROCESS_ORDER_ID = p_PROCESSID AND k.TSK_STATE IN ('PE', 'AC');
      IF v_task IS NULL THEN
          p_MSG := 'La tarea ' || p_PICKINGTASKID || ' no está abierta en el proceso ' || p_PROCESSID || '.';
          RETURN;
      END IF;
      FOR r IN (SELECT p.TPK_ID, p.TPK_TASK_ID, p.TPK_PROCESS_ORDER_ID, k.TSK_STATE FROM TOB_PICKING_TASKS p
                  JOIN TMT_TASKS k ON k.TSK_ID = p.TPK_TASK_ID
                 WHERE INSTR(',' || REPLACE(p_MERGEIDS, ' ', '') || ',', ',' || p.TPK_ID || ',') > 0 AND p.TPK_ID <> p_PICKINGTASKID)
      LOOP
          IF r.TPK_PROCESS_ORDER_ID = p_PROCESSID AND r.TSK_STATE IN ('PE', 'AC') THEN
              UPDATE TOB_PICKING_TASKLINES SET TPL_TASK_ID = v_task WHERE TPL_TASK_ID = r.TPK_TASK_ID;
              UPDATE TMT_TASKS SET TSK_STATE = 'CA', TSK_END_DATE = SYSDATE WHERE TSK_ID = r.TPK_TASK_ID;
              v_count := v_count + 1;
          ELSE
              v_skipped := CASE WHEN v_skipped IS NULL THEN '' ELSE v_skipped || ',' END || r.TPK_ID;
          END IF;
      END LOOP;
      p_PROCESSED := v_count;
      p_SKIPPED := v_skipped;
      p_MSG := 'EXIT_SUCCESS';
  END;
END;
//
DELIMITER ;
