SET sql_mode=ORACLE;
-- PK_CARTONIZACION: cartonization of a picking process (009 CartonizacionCxsForm, CartonizacionCxsCajasForm,
-- CartonizacionCxsSaldosForm, CartonizacionCxsReportForm). MariaDB has no ref cursors: each procedure ends with a
-- SELECT, which the Oracle stand-in hands to p_cursor. Ids and orders arrive comma-separated.
-- SP_CARTONIZE (private): puts each order of the process that has picked lines (TOB_PICKING_TASKLINES) and is not
--   cartonized yet into cases: per item, its picked units over its packaging (MAI_PACKAGING, 1 without one) give the
--   full cases (TOB_LABELS_CRTN_CS); the units left of all the order's items go together into mixed cases
--   (TOB_LABELS_CRTN_CM) the size of the largest packaging among them. Cases are numbered n of m within the order.
--   The order becomes a document of the process (TOB_PROCESS_CRTN_CXS) and the process is marked PRO_CARTONIZE 'Y'.
-- SP_CARTONIZACION_CXS_VO1: cartonizes the process, then its documents (one page, p_count_rows all of them).
-- SP_PROCESS_CRTN_CXS_VO3 / SP_LIST_CXS_VO3: the process's documents summed by invoice (a page / all, for the report).
-- SP_CARTONIZACION_CXS_CAJAS / _SALDOS: the full / mixed cases of the listed orders of the process (a page).
-- SP_CARTONIZACION_CXS_IMPRIMIR_CAJAS / _SALDOS: one TSPL label a listed full / mixed case (by LCS_ID / LCM_ID),
--   which is marked printed by p_username now.
-- SP_LABELS_CRTN_CS_FF / SP_LABELS_CRTN_CM_FF: (re)generate the cases of the process's orders not cartonized yet.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_CARTONIZACION AS
  PROCEDURE SP_CARTONIZACION_CXS_VO1(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_process_id IN NUMBER,
      p_sort_expression IN VARCHAR2, p_skip IN NUMBER, p_take IN NUMBER, p_count_rows OUT NUMBER);
  PROCEDURE SP_PROCESS_CRTN_CXS_VO3(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_process_id IN NUMBER,
      p_sort_expression IN VARCHAR2, p_skip IN NUMBER, p_take IN NUMBER, p_count_rows OUT NUMBER);
  PROCEDURE SP_LIST_CXS_VO3(p_process_id IN NUMBER);
  PROCEDURE SP_CARTONIZACION_CXS_CAJAS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_process_id IN NUMBER, p_orders IN VARCHAR2,
      p_sort_expression IN VARCHAR2, p_skip IN NUMBER, p_take IN NUMBER, p_count_rows OUT NUMBER);
  PROCEDURE SP_CARTONIZACION_CXS_SALDOS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_process_id IN NUMBER, p_orders IN VARCHAR2,
      p_sort_expression IN VARCHAR2, p_skip IN NUMBER, p_take IN NUMBER, p_count_rows OUT NUMBER);
  PROCEDURE SP_CARTONIZACION_CXS_IMPRIMIR_CAJAS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_ids IN VARCHAR2, p_username IN VARCHAR2);
  PROCEDURE SP_CARTONIZACION_CXS_IMPRIMIR_SALDOS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_orders IN VARCHAR2, p_username IN VARCHAR2);
  PROCEDURE SP_LABELS_CRTN_CS_FF(p_process_id IN NUMBER, p_sort_expression IN VARCHAR2);
  PROCEDURE SP_LABELS_CRTN_CM_FF(p_process_id IN NUMBER, p_sort_expression IN VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_CARTONIZACION AS
  PROCEDURE SP_CARTONIZE(p_process_id IN NUMBER) AS
      v_full NUMBER; v_case NUMBER; v_rest NUMBER; v_size NUMBER; v_count NUMBER; v_done NUMBER := 0;
  BEGIN
      FOR o IN (SELECT l.TPL_ORDER_ID AS ORDER_ID FROM TOB_PICKING_TASKLINES l
                 WHERE l.TPL_PROCESS_ID = p_process_id AND l.TPL_QTY_SELECTED > 0
                   AND NOT EXISTS (SELECT 1 FROM TOB_PROCESS_CRTN_CXS x WHERE x.PCC_PROCESS_ID = p_process_id AND x.PCC_ORDER_ID = l.TPL_ORDER_ID)
                 GROUP BY l.TPL_ORDER_ID ORDER BY l.TPL_ORDER_ID) LOOP
          INSERT INTO TOB_PROCESS_CRTN_CXS (PCC_PROCESS_ID, PCC_ORDER_ID) VALUES (p_process_id, o.ORDER_ID);
          SELECT NVL(SUM(FLOOR(q.QTY / q.PACK)), 0) INTO v_full
            FROM (SELECT SUM(l.TPL_QTY_SELECTED) AS QTY, MAX(CASE WHEN NVL(m.MAI_PACKAGING, 0) > 0 THEN m.MAI_PACKAGING ELSE 1 END) AS PACK
                    FROM TOB_PICKING_TASKLINES l JOIN TMT_ITEMS m ON m.MAI_ID = l.TPL_ITEM_ID
                   WHERE l.TPL_PROCESS_ID = p_process_id AND l.TPL_ORDER_ID = o.ORDER_ID GROUP BY l.TPL_ITEM_ID) q;
          v_case := 0; v_rest := 0; v_size := 0;
          FOR i IN (SELECT l.TPL_ITEM_ID AS ITEM_ID, SUM(l.TPL_QTY_SELECTED) AS QTY,
                           MAX(CASE WHEN NVL(m.MAI_PACKAGING, 0) > 0 THEN m.MAI_PACKAGING ELSE 1 END) AS PACK,
                           MAX((SELECT MAX(li.LPI_LOT) FROM TIN_LPNS n JOIN TIN_LPNITEMS li ON li.LPI_LPN_ID = n.LPN_ID
                                 WHERE n.LPN_CODE = l.TPL_LPN_SRC AND li.LPI_ITEM_ID = l.TPL_ITEM_ID)) AS LOT
                      FROM TOB_PICKING_TASKLINES l JOIN TMT_ITEMS m ON m.MAI_ID = l.TPL_ITEM_ID
                     WHERE l.TPL_PROCESS_ID = p_process_id AND l.TPL_ORDER_ID = o.ORDER_ID AND l.TPL_QTY_SELECTED > 0
                     GROUP BY l.TPL_ITEM_ID ORDER BY l.TPL_ITEM_ID) LOOP
              FOR n IN 1 .. FLOOR(i.QTY / i.PACK) LOOP
                  v_case := v_case + 1;
                  INSERT INTO TOB_LABELS_CRTN_CS (LCS_PRO_ID, LCS_OBO_ID, LCS_ITEM_ID, LCS_LOT, LCS_EACH_CASE, LCS_CURRENT_CASE, LCS_CASE_COUNT)
                  VALUES (p_process_id, o.ORDER_ID, i.ITEM_ID, i.LOT, i.PACK, v_case, v_full);
              END LOOP;
              IF MOD(i.QTY, i.PACK) > 0 THEN
                  v_rest := v_rest + MOD(i.QTY, i.PACK);
                  v_size := GREATEST(v_size, i.PACK);
              END IF;
          END LOOP;
          IF v_rest > 0 THEN
              v_count := CEIL(v_rest / v_size);
              FOR n IN 1 .. v_count LOOP
                  INSERT INTO TOB_LABELS_CRTN_CM (LCM_PRO_ID, LCM_OBO_ID, LCM_EACH_QTY, LCM_CURRENT_CASE, LCM_CASE_COUNT)
                  VALUES (p_process_id, o.ORDER_ID, LEAST(v_size, v_rest - (n - 1) * v_size), n, v_count);
              END LOOP;
          END IF;
          v_done := v_done + 1;
      END LOOP;
      IF v_done > 0 THEN
          UPDATE TOB_PROCESS_ORDERS SET PRO_CARTONIZE = 'Y' WHERE PRO_ID = p_process_id;
      END IF;
  END;

  PROCEDURE SP_CARTONIZACION_CXS_VO1(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_process_id IN NUMBER,
      p_sort_expression IN VARCHAR2, p_skip IN NUMBER, p_take IN NUMBER, p_count_rows OUT NUMBER) AS
      v_skip INT := NVL(p_skip, 0); v_take INT := CASE WHEN p_take > 0 THEN p_take ELSE 1000000000 END;
  BEGIN
      SP_CARTONIZE(p_process_id);
      SELECT COUNT(*) INTO p_count_rows FROM VOB_PROCESS_CRTN_CXS_VO1
       WHERE PRO_ID = p_process_id AND OBO_OWNER_ID = p_owner_id AND OBO_DEPOT_ID = p_depot_id;
      SELECT PCC_ID, PRO_ID, OBO_ID, OBO_SOLDTO, OBO_SHIPTO_CODE, OBO_SHIPTO_NAME, OBO_TRACKING_NUMBER, OBO_INVOICE, OBO_ORDER, OBO_ORDER2,
             OBO_PURCHASE_ORDER, PKO_EACH_QTY, PKO_CASE_COUNT, PKO_MODULE_QTY, PKO_MODULE_CASE_COUNT, PCC_PRINTING_BY, PCC_PRINTING_ON
        FROM VOB_PROCESS_CRTN_CXS_VO1
       WHERE PRO_ID = p_process_id AND OBO_OWNER_ID = p_owner_id AND OBO_DEPOT_ID = p_depot_id
       ORDER BY OBO_ID LIMIT v_skip, v_take;
  END;

  PROCEDURE SP_PROCESS_CRTN_CXS_VO3(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_process_id IN NUMBER,
      p_sort_expression IN VARCHAR2, p_skip IN NUMBER, p_take IN NUMBER, p_count_rows OUT NUMBER) AS
      v_skip INT := NVL(p_skip, 0); v_take INT := CASE WHEN p_take > 0 THEN p_take ELSE 1000000000 END;
  BEGIN
      SELECT COUNT(*) INTO p_count_rows FROM VOB_PROCESS_CRTN_CXS_VO3
       WHERE PRO_ID = p_process_id AND OBO_OWNER_ID = p_owner_id AND OBO_DEPOT_ID = p_depot_id;
      SELECT PRO_ID, OBO_INVOICE, PKO_EACH_QTY, PKO_CASE_COUNT, PKO_MODULE_QTY, PKO_MODULE_CASE_COUNT
        FROM VOB_PROCESS_CRTN_CXS_VO3
       WHERE PRO_ID = p_process_id AND OBO_OWNER_ID = p_owner_id AND OBO_DEPOT_ID = p_depot_id
       ORDER BY OBO_INVOICE LIMIT v_skip, v_take;
  END;

  PROCEDURE SP_LIST_CXS_VO3(p_process_id IN NUMBER) AS
  BEGIN
      SELECT PRO_ID, OBO_INVOICE, PKO_EACH_QTY, PKO_CASE_COUNT, PKO_MODULE_QTY, PKO_MODULE_CASE_COUNT
        FROM VOB_PROCESS_CRTN_CXS_VO3 WHERE PRO_ID = p_process_id ORDER BY OBO_INVOICE;
  END;

  PROCEDURE SP_CARTONIZACION_CXS_CAJAS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_process_id IN NUMBER, p_orders IN VARCHAR2,
      p_sort_expression IN VARCHAR2, p_skip IN NUMBER, p_take IN NUMBER, p_count_rows OUT NUMBER) AS
      v_skip INT := NVL(p_skip, 0); v_take INT := CASE WHEN p_take > 0 THEN p_take ELSE 1000000000 END;
  BEGIN
      SELECT COUNT(*) INTO p_count_rows FROM VOB_LABELS_CRTN_CS_VO1
       WHERE LCS_PRO_ID = p_process_id AND OBO_OWNER_ID = p_owner_id AND OBO_DEPOT_ID = p_depot_id
         AND INSTR(',' || REPLACE(p_orders, ' ', '') || ',', ',' || LCS_OBO_ID || ',') > 0;
      SELECT LCS_ID, LCS_PRO_ID, LCS_OBO_ID, LCS_OBO_SHIPTO_NAME, LCS_OBO_STORE2_ADDRESS, LCS_CIT_NAME, LCS_MAI_SKU, LCS_MAI_DESCRIPTION,
             LCS_ITU_EAN_CODE, LCS_LPI_LOT, LCS_OBO_ORDER_DATE, LCS_OBO_ORDER, LCS_MAI_PACKAGING, LCS_EACH_CASE, LCS_CURRENT_CASE,
             LCS_CASE_COUNT, LCS_PRINTING_BY, LCS_PRINTING_ON
        FROM VOB_LABELS_CRTN_CS_VO1
       WHERE LCS_PRO_ID = p_process_id AND OBO_OWNER_ID = p_owner_id AND OBO_DEPOT_ID = p_depot_id
         AND INSTR(',' || REPLACE(p_orders, ' ', '') || ',', ',' || LCS_OBO_ID || ',') > 0
       ORDER BY LCS_OBO_ID, LCS_CURRENT_CASE LIMIT v_skip, v_take;
  END;

  PROCEDURE SP_CARTONIZACION_CXS_SALDOS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_process_id IN NUMBER, p_orders IN VARCHAR2,
      p_sort_expression IN VARCHAR2, p_skip IN NUMBER, p_take IN NUMBER, p_count_rows OUT NUMBER) AS
      v_skip INT := NVL(p_skip, 0); v_take INT := CASE WHEN p_take > 0 THEN p_take ELSE 1000000000 END;
  BEGIN
      SELECT COUNT(*) INTO p_count_rows FROM VOB_LABELS_CRTN_CM_VO1
       WHERE LCM_PRO_ID = p_process_id AND OBO_OWNER_ID = p_owner_id AND OBO_DEPOT_ID = p_depot_id
         AND INSTR(',' || REPLACE(p_orders, ' ', '') || ',', ',' || LCM_OBO_ID || ',') > 0;
      SELECT LCM_ID, LCM_PRO_ID, LCM_OBO_ID, LCM_OBO_SHIPTO_CODE, LCM_OBO_SHIPTO_NAME, LCM_OBO_STORE2_ADDRESS, LCM_CIT_NAME, LCM_OBO_ORDER,
             LCM_EACH_QTY, LCM_CURRENT_CASE, LCM_CASE_COUNT, LCM_PRINTING_BY, LCM_PRINTING_ON
        FROM VOB_LABELS_CRTN_CM_VO1
       WHERE LCM_PRO_ID = p_process_id AND OBO_OWNER_ID = p_owner_id AND OBO_DEPOT_ID = p_depot_id
         AND INSTR(',' || REPLACE(p_orders, ' ', '') || ',', ',' || LCM_OBO_ID || ',') > 0
       ORDER BY LCM_OBO_ID, LCM_CURRENT_CASE LIMIT v_skip, v_take;
  END;

  PROCEDURE SP_CARTONIZACION_CXS_IMPRIMIR_CAJAS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_ids IN VARCHAR2, p_username IN VARCHAR2) AS
      v_nl VARCHAR2(2) := CHR(13) || CHR(10);
  BEGIN
      UPDATE TOB_LABELS_CRTN_CS SET LCS_PRINTING_BY = p_username, LCS_PRINTING_ON = SYSDATE
       WHERE INSTR(',' || REPLACE(p_ids, ' ', '') || ',', ',' || LCS_ID || ',') > 0
         AND LCS_OBO_ID IN (SELECT OBO_ID FROM TOB_OUTBOUND_ORDERS WHERE OBO_OWNER_ID = p_owner_id AND OBO_DEPOT_ID = p_depot_id);
      SELECT 'SIZE 100 mm, 50 mm' || v_nl || 'GAP 3 mm, 0 mm' || v_nl || 'CLS' || v_nl
             || 'TEXT 20,20,"3",0,1,1,"PEDIDO ' || v.LCS_OBO_ORDER || '  CAJA ' || v.LCS_CURRENT_CASE || ' DE ' || v.LCS_CASE_COUNT || '"' || v_nl
             || 'TEXT 20,60,"2",0,1,1,"' || v.LCS_OBO_SHIPTO_NAME || ' - ' || NVL(v.LCS_CIT_NAME, '-') || '"' || v_nl
             || 'TEXT 20,90,"2",0,1,1,"' || v.LCS_MAI_SKU || ' ' || SUBSTR(v.LCS_MAI_DESCRIPTION, 1, 30) || '"' || v_nl
             || 'TEXT 20,120,"2",0,1,1,"UNIDADES ' || v.LCS_EACH_CASE || '  LOTE ' || NVL(v.LCS_LPI_LOT, '-') || '"' || v_nl
             || 'BARCODE 20,150,"128",80,1,0,2,2,"' || NVL(v.LCS_ITU_EAN_CODE, v.LCS_MAI_SKU) || '"' || v_nl || 'PRINT 1,1' || v_nl AS LABEL
        FROM VOB_LABELS_CRTN_CS_VO1 v
       WHERE INSTR(',' || REPLACE(p_ids, ' ', '') || ',', ',' || v.LCS_ID || ',') > 0
         AND v.OBO_OWNER_ID = p_owner_id AND v.OBO_DEPOT_ID = p_depot_id
       ORDER BY v.LCS_OBO_ID, v.LCS_CURRENT_CASE;
  END;

  PROCEDURE SP_CARTONIZACION_CXS_IMPRIMIR_SALDOS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_orders IN VARCHAR2, p_username IN VARCHAR2) AS
      v_nl VARCHAR2(2) := CHR(13) || CHR(10);
  BEGIN
      UPDATE TOB_LABELS_CRTN_CM SET LCM_PRINTING_BY = p_username, LCM_PRINTING_ON = SYSDATE
       WHERE INSTR(',' || REPLACE(p_orders, ' ', '') || ',', ',' || LCM_ID || ',') > 0
         AND LCM_OBO_ID IN (SELECT OBO_ID FROM TOB_OUTBOUND_ORDERS WHERE OBO_OWNER_ID = p_owner_id AND OBO_DEPOT_ID = p_depot_id);
      SELECT 'SIZE 100 mm, 50 mm' || v_nl || 'GAP 3 mm, 0 mm' || v_nl || 'CLS' || v_nl
             || 'TEXT 20,20,"3",0,1,1,"PEDIDO ' || v.LCM_OBO_ORDER || '  SALDOS ' || v.LCM_CURRENT_CASE || ' DE ' || v.LCM_CASE_COUNT || '"' || v_nl
             || 'TEXT 20,60,"2",0,1,1,"' || NVL(v.LCM_OBO_SHIPTO_CODE, '-') || ' ' || v.LCM_OBO_SHIPTO_NAME || '"' || v_nl
             || 'TEXT 20,90,"2",0,1,1,"' || NVL(v.LCM_OBO_STORE2_ADDRESS, '-') || ' - ' || NVL(v.LCM_CIT_NAME, '-') || '"' || v_nl
             || 'TEXT 20,120,"2",0,1,1,"UNIDADES ' || v.LCM_EACH_QTY || '"' || v_nl
             || 'BARCODE 20,150,"128",80,1,0,2,2,"' || v.LCM_OBO_ORDER || '"' || v_nl || 'PRINT 1,1' || v_nl AS LABEL
        FROM VOB_LABELS_CRTN_CM_VO1 v
       WHERE INSTR(',' || REPLACE(p_orders, ' ', '') || ',', ',' || v.LCM_ID || ',') > 0
         AND v.OBO_OWNER_ID = p_owner_id AND v.OBO_DEPOT_ID = p_depot_id
       ORDER BY v.LCM_OBO_ID, v.LCM_CURRENT_CASE;
  END;

  PROCEDURE SP_LABELS_CRTN_CS_FF(p_process_id IN NUMBER, p_sort_expression IN VARCHAR2) AS
  BEGIN
      SP_CARTONIZE(p_process_id);
  END;

  PROCEDURE SP_LABELS_CRTN_CM_FF(p_process_id IN NUMBER, p_sort_expression IN VARCHAR2) AS
  BEGIN
      SP_CARTONIZE(p_process_id);
  END;
END;
//
DELIMITER ;
