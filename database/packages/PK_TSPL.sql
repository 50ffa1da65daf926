SET sql_mode=ORACLE;
-- PK_TSPL: label texts in TSPL (the printer language of the plant's label printers), sent raw to the printer by
-- 009 ElvoVan. SP_LABEL_PACKINGLIST: one label per picking line of the process p_PROCESS_ID, of the task
-- p_TPK_ID (the lines' TPL_TASK_ID) and of the line p_TPL_ID when they are given: the order, the item's SKU
-- and description, the quantity and the item's barcode. p_LABELS holds them one after the other.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_TSPL AS
  PROCEDURE SP_LABEL_PACKINGLIST(p_PROCESS_ID IN NUMBER, p_TPK_ID IN NUMBER, p_TPL_ID IN NUMBER, p_LABELS OUT VARCHAR2);
  -- SP_LABEL_OUTBOUNDORDER: one label per line of the order p_OBO_ID (of the item p_ITEM_ID when given), printed
  -- p_QTY times (once when not given); SP_LABEL_OUTBOUNDORDER_LINE: the label of the line p_OOL_ID, p_QTY times.
  PROCEDURE SP_LABEL_OUTBOUNDORDER(p_OBO_ID IN NUMBER, p_ITEM_ID IN NUMBER, p_QTY IN NUMBER, p_LABELS OUT VARCHAR2);
  PROCEDURE SP_LABEL_OUTBOUNDORDER_LINE(p_OOL_ID IN NUMBER, p_QTY IN NUMBER, p_LABELS OUT VARCHAR2);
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
  PROCEDURE LABEL_ORDERLINES(p_OBO_ID IN NUMBER, p_ITEM_ID IN NUMBER, p_OOL_ID IN NUMBER, p_QTY IN NUMBER, p_LABELS OUT VARCHAR2) AS
      v_nl VARCHAR2(2) := CHR(13) || CHR(10);
  BEGIN
      p_LABELS := '';
      FOR r IN (SELECT o.OBO_ORDER, c.CST_NAME, i.MAI_SKU, i.MAI_DESCRIPTION, l.OOL_QTY FROM TOB_OUTBOUND_ORDERLINES l
                  JOIN TOB_OUTBOUND_ORDERS o ON o.OBO_ID = l.OOL_ORDER_ID
                  JOIN TMT_ITEMS i ON i.MAI_ID = l.OOL_ITEM_ID
                  LEFT JOIN TMT_CUSTOMERS c ON c.CST_ID = o.OBO_CUSTOMER_ID
                 WHERE l.OOL_DELETED = 'N' AND (p_OBO_ID IS NULL OR l.OOL_ORDER_ID = p_OBO_ID)
                   AND (p_ITEM_ID IS NULL OR l.OOL_ITEM_ID = p_ITEM_ID) AND (p_OOL_ID IS NULL OR l.OOL_ID = p_OOL_ID)
                 ORDER BY l.OOL_ID)
      LOOP
          p_LABELS := p_LABELS || 'SIZE 100 mm, 50 mm' || v_nl || 'GAP 3 mm, 0 mm' || v_nl || 'CLS' || v_nl
                   || 'TEXT 20,20,"3",0,1,1,"PEDIDO ' || r.OBO_ORDER || '"' || v_nl
                   || 'TEXT 20,55,"2",0,1,1,"' || SUBSTR(r.CST_NAME, 1, 35) || '"' || v_nl
                   || 'TEXT 20,90,"2",0,1,1,"' || r.MAI_SKU || ' ' || SUBSTR(r.MAI_DESCRIPTION, 1, 30) || '"' || v_nl
                   || 'BARCODE 20,125,"128",80,1,0,2,2,"' || r.MAI_SKU || '"' || v_nl
                   || 'PRINT 1,' || CASE WHEN NVL(p_QTY, 0) > 0 THEN p_QTY ELSE 1 END || v_nl;
      END LOOP;
  END;
  PROCEDURE SP_LABEL_OUTBOUNDORDER(p_OBO_ID IN NUMBER, p_ITEM_ID IN NUMBER, p_QTY IN NUMBER, p_LABELS OUT VARCHAR2) AS
  BEGIN
      LABEL_ORDERLINES(p_OBO_ID, p_ITEM_ID, NULL, p_QTY, p_LABELS);
  END;
  PROCEDURE SP_LABEL_OUTBOUNDORDER_LINE(p_OOL_ID IN NUMBER, p_QTY IN NUMBER, p_LABELS OUT VARCHAR2) AS
  BEGIN
      LABEL_ORDERLINES(NULL, NULL, p_OOL_ID, p_QTY, p_LABELS);
  END;
END;
//
DELIMITER ;
