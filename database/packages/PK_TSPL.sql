SET sql_mode=ORACLE;
-- PK_TSPL: label texts in TSPL (the printer language of the plant's label printers), sent raw to the printer by
-- 009 ElvoVan. SP_LABEL_PACKINGLIST: one label per picking line of the process p_PROCESS_ID, of the task
-- p_TPK_ID (the lines' TPL_TASK_ID) and of the line p_TPL_ID when they are given: the order, the item's SKU
-- and description, the quantity and the item's barcode. p_LABELS holds them one after the other.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_TSPL AS
  PROCEDURE SP_LABEL_PACKINGLIST(p_PROCESS_ID IN NUMBER, p_TPK_ID IN NUMBER, p_TPL_ID IN NUMBER, p_LABELS OUT VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_TSPL AS
  PROCEDURE SP_LABEL_PACKINGLIST(p_PROCESS_ID IN NUMBER, p_TPK_ID IN NUMBER, p_TPL_ID IN NUMBER, p_LABELS OUT VARCHAR2) AS
      v_nl VARCHAR2(2) := CHR(13) || CHR(10);
  BEGIN
      p_LABELS := '';
      FOR r IN (SELECT o.OBO_ORDER, i.MAI_SKU, i.MAI_DESCRIPTION, l.TPL_QTY FROM TOB_PICKING_TASKLINES l
                  JOIN TMT_ITEMS i ON i.MAI_ID = l.TPL_ITEM_ID
                  LEFT JOIN TOB_OUTBOUND_ORDERS o ON o.OBO_ID = l.TPL_ORDER_ID
                 WHERE l.TPL_PROCESS_ID = p_PROCESS_ID AND (p_TPK_ID IS NULL OR l.TPL_TASK_ID = p_TPK_ID)
                   AND (p_TPL_ID IS NULL OR l.TPL_ID = p_TPL_ID)
                 ORDER BY l.TPL_ID)
      LOOP
          p_LABELS := p_LABELS || 'SIZE 100 mm, 50 mm' || v_nl || 'GAP 3 mm, 0 mm' || v_nl || 'CLS' || v_nl
                   || 'TEXT 20,20,"3",0,1,1,"PEDIDO ' || r.OBO_ORDER || '"' || v_nl
                   || 'TEXT 20,60,"2",0,1,1,"' || r.MAI_SKU || ' ' || SUBSTR(r.MAI_DESCRIPTION, 1, 30) || '"' || v_nl
                   || 'TEXT 20,95,"2",0,1,1,"CANTIDAD ' || r.TPL_QTY || '"' || v_nl
                   || 'BARCODE 20,130,"128",80,1,0,2,2,"' || r.MAI_SKU || '"' || v_nl || 'PRINT 1,1' || v_nl;
      END LOOP;
  END;
END;
//
DELIMITER ;
