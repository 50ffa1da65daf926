SET sql_mode=ORACLE;
-- PK_LABELS: label texts (TSPL) that 009 ElvoVan sends raw to the user's printer. MariaDB has no ref cursors:
-- each procedure ends with a SELECT, one label a row, which the Oracle stand-in hands to p_cursor.
-- SP_OUTBOUND_TASK_PICKING_LABELS: one label per picking task of the owner and depot whose warehouse task ids
-- p_tsk_ids lists (separated by ';' or ','): task, process, destination and number of lines, and the task's barcode.
-- SP_OUTBOUND_DISPATCH_LABELS: one dispatch label per document of a cartonized process (TOB_PROCESS_CRTN_CXS) whose
-- ids p_keys lists (comma-separated): order, delivery store and city, tracking number, invoice, full and mixed
-- cases, and the order's barcode; the documents are marked printed by p_username now.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_LABELS AS
  PROCEDURE SP_OUTBOUND_TASK_PICKING_LABELS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_tsk_ids IN VARCHAR2);
  PROCEDURE SP_OUTBOUND_DISPATCH_LABELS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_keys IN VARCHAR2, p_username IN VARCHAR2);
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

  PROCEDURE SP_OUTBOUND_DISPATCH_LABELS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_keys IN VARCHAR2, p_username IN VARCHAR2) AS
      v_nl VARCHAR2(2) := CHR(13) || CHR(10);
  BEGIN
      UPDATE TOB_PROCESS_CRTN_CXS SET PCC_PRINTING_BY = p_username, PCC_PRINTING_ON = SYSDATE
       WHERE INSTR(',' || REPLACE(p_keys, ' ', '') || ',', ',' || PCC_ID || ',') > 0
         AND PCC_ORDER_ID IN (SELECT OBO_ID FROM TOB_OUTBOUND_ORDERS WHERE OBO_OWNER_ID = p_owner_id AND OBO_DEPOT_ID = p_depot_id);
      SELECT 'SIZE 100 mm, 50 mm' || v_nl || 'GAP 3 mm, 0 mm' || v_nl || 'CLS' || v_nl
             || 'TEXT 20,20,"3",0,1,1,"DESPACHO PEDIDO ' || v.OBO_ORDER || '  PROCESO ' || v.PRO_ID || '"' || v_nl
             || 'TEXT 20,60,"2",0,1,1,"' || NVL(v.OBO_SHIPTO_CODE, '-') || ' ' || v.OBO_SHIPTO_NAME || '"' || v_nl
             || 'TEXT 20,90,"2",0,1,1,"GUIA ' || NVL(v.OBO_TRACKING_NUMBER, '-') || '  FACTURA ' || NVL(v.OBO_INVOICE, '-') || '"' || v_nl
             || 'TEXT 20,120,"2",0,1,1,"CAJAS ' || v.PKO_CASE_COUNT || '  SALDOS ' || v.PKO_MODULE_CASE_COUNT || '  UNIDADES ' || v.PKO_EACH_QTY || '"' || v_nl
             || 'BARCODE 20,150,"128",80,1,0,2,2,"' || v.OBO_ORDER || '"' || v_nl || 'PRINT 1,1' || v_nl AS LABEL
        FROM VOB_PROCESS_CRTN_CXS_VO1 v
       WHERE INSTR(',' || REPLACE(p_keys, ' ', '') || ',', ',' || v.PCC_ID || ',') > 0
         AND v.OBO_OWNER_ID = p_owner_id AND v.OBO_DEPOT_ID = p_depot_id
       ORDER BY v.PCC_ID;
  END;
END;
//
DELIMITER ;
