SET sql_mode=ORACLE;
-- PK_LABELS: label texts (TSPL) that 009 ElvoVan sends raw to the user's printer. MariaDB has no ref cursors:
-- each procedure ends with a SELECT, one label a row, which the Oracle stand-in hands to p_cursor.
-- SP_OUTBOUND_TASK_PICKING_LABELS: one label per picking task of the owner and depot whose warehouse task ids
-- p_tsk_ids lists (separated by ';' or ','): task, process, destination and number of lines, and the task's barcode.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_LABELS AS
  PROCEDURE SP_OUTBOUND_TASK_PICKING_LABELS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_tsk_ids IN VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_LABELS AS
  PROCEDURE SP_OUTBOUND_TASK_PICKING_LABELS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_tsk_ids IN VARCHAR2) AS
      v_nl VARCHAR2(2) := CHR(13) || CHR(10);
  BEGIN
      SELECT 'SIZE 100 mm, 50 mm' || v_nl || 'GAP 3 mm, 0 mm' || v_nl || 'CLS' || v_nl
             || 'TEXT 20,20,"3",0,1,1,"TAREA ' || v.TSK_ID || ' PROCESO ' || v.TPK_PROCESS_ORDER_ID || '"' || v_nl
             || 'TEXT 20,60,"2",0,1,1,"DESTINO ' || NVL(v.TPK_LOCATIONDST, '-') || '  LINEAS ' || NVL(v.TOB_PKTASKLINES_COUNT, 0) || '"' || v_nl
             || 'BARCODE 20,100,"128",80,1,0,2,2,"' || v.TSK_ID || '"' || v_nl || 'PRINT 1,1' || v_nl AS LABEL
        FROM VOB_PICKING_TASKS_VO1 v JOIN TMT_TASKS k ON k.TSK_ID = v.TSK_ID
       WHERE k.TSK_OWNER_ID = p_owner_id AND k.TSK_DEPOT_ID = p_depot_id
         AND INSTR(',' || REPLACE(REPLACE(p_tsk_ids, ';', ','), ' ', '') || ',', ',' || v.TSK_ID || ',') > 0
       ORDER BY v.TSK_ID;
  END;
END;
//
DELIMITER ;
