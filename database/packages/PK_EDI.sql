SET sql_mode=ORACLE;
-- PK_EDI: EDI files of outbound orders (009 CartonizacionCxsForm). MariaDB has no ref cursors: the procedure ends
-- with a SELECT, which the Oracle stand-in hands to p_cursor.
-- SP_ORDERS_EDI_FACTURA: the EDIFACT invoice (INVOIC D96A) of each invoice that p_invoice lists ('F1','F2') among
-- the owner's and depot's orders, one file an invoice named <p_ids_code>_<invoice>.edi: header, customer (buyer) and
-- delivery store, the orders' purchase orders, one line an item with its picked units and price, and the total.
-- It gives one row holding every file as name<NAME>content, the files joined by <EOF>; none without such invoices.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_EDI AS
  PROCEDURE SP_ORDERS_EDI_FACTURA(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_ids_code IN VARCHAR2, p_invoice IN VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_EDI AS
  PROCEDURE SP_ORDERS_EDI_FACTURA(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_ids_code IN VARCHAR2, p_invoice IN VARCHAR2) AS
      v_nl VARCHAR2(2) := CHR(13) || CHR(10);
      v_files CLOB; v_text CLOB; v_segs NUMBER; v_line NUMBER; v_total NUMBER;
  BEGIN
      FOR f IN (SELECT o.OBO_INVOICE, MIN(o.OBO_ORDER_DATE) AS ORDER_DATE, MAX(c.CST_UID) AS CST_UID, MAX(c.CST_NAME) AS CST_NAME,
                       MAX(NVL(NVL(s2.STR_EAN13, s2.STR_CODE), NVL(s.STR_EAN13, s.STR_CODE))) AS STORE_CODE,
                       GROUP_CONCAT(DISTINCT o.OBO_PURCHASE_ORDER) AS PURCHASE_ORDERS
                  FROM TOB_OUTBOUND_ORDERS o
                  LEFT JOIN TMT_CUSTOMERS c ON c.CST_ID = o.OBO_CUSTOMER_ID
                  LEFT JOIN TMT_STORES s ON s.STR_ID = o.OBO_STORE_ID
                  LEFT JOIN TMT_STORES s2 ON s2.STR_ID = o.OBO_STORE2_ID
                 WHERE o.OBO_OWNER_ID = p_owner_id AND o.OBO_DEPOT_ID = p_depot_id AND o.OBO_DELETED = 'N'
                   AND INSTR(',' || REPLACE(REPLACE(p_invoice, '''', ''), ' ', '') || ',', ',' || o.OBO_INVOICE || ',') > 0
                 GROUP BY o.OBO_INVOICE ORDER BY o.OBO_INVOICE) LOOP
          v_text := 'UNB+UNOA:2+' || p_ids_code || '+' || NVL(f.CST_UID, '-') || '+' || DATE_FORMAT(SYSDATE, '%y%m%d:%H%i') || '+' || f.OBO_INVOICE || '''' || v_nl
                 || 'UNH+1+INVOIC:D:96A:UN:EAN008''' || v_nl
                 || 'BGM+380+' || f.OBO_INVOICE || '+9''' || v_nl
                 || 'DTM+137:' || DATE_FORMAT(NVL(f.ORDER_DATE, SYSDATE), '%Y%m%d') || ':102''' || v_nl
                 || 'RFF+ON:' || NVL(f.PURCHASE_ORDERS, '-') || '''' || v_nl
                 || 'NAD+BY+' || NVL(f.CST_UID, '-') || '::9++' || NVL(f.CST_NAME, '-') || '''' || v_nl
                 || 'NAD+DP+' || NVL(f.STORE_CODE, '-') || '::9''' || v_nl;
          v_segs := 6; v_line := 0; v_total := 0;
          FOR l IN (SELECT m.MAI_SKU, NVL(m.MAI_EAN13, m.MAI_SKU) AS EAN, SUM(ol.OOL_QTY_PICKED) AS QTY, MAX(ol.OOL_PRICE) AS PRICE,
                           SUM(ol.OOL_QTY_PICKED * NVL(ol.OOL_PRICETAX, NVL(ol.OOL_PRICE, 0))) AS AMOUNT
                      FROM TOB_OUTBOUND_ORDERS o
                      JOIN TOB_OUTBOUND_ORDERLINES ol ON ol.OOL_ORDER_ID = o.OBO_ID AND ol.OOL_DELETED = 'N'
                      JOIN TMT_ITEMS m ON m.MAI_ID = ol.OOL_ITEM_ID
                     WHERE o.OBO_OWNER_ID = p_owner_id AND o.OBO_DEPOT_ID = p_depot_id AND o.OBO_DELETED = 'N' AND o.OBO_INVOICE = f.OBO_INVOICE
                     GROUP BY m.MAI_ID, m.MAI_SKU, m.MAI_EAN13 ORDER BY m.MAI_SKU) LOOP
              v_line := v_line + 1;
              v_text := v_text || 'LIN+' || v_line || '++' || l.EAN || ':EN''' || v_nl
                     || 'QTY+47:' || ROUND(l.QTY) || '''' || v_nl
                     || 'PRI+AAA:' || ROUND(NVL(l.PRICE, 0), 2) || '''' || v_nl;
              v_segs := v_segs + 3;
              v_total := v_total + NVL(l.AMOUNT, 0);
          END LOOP;
          v_text := v_text || 'UNS+S''' || v_nl || 'MOA+86:' || ROUND(v_total, 2) || '''' || v_nl
                 || 'UNT+' || (v_segs + 3) || '+1''' || v_nl || 'UNZ+1+' || f.OBO_INVOICE || '''';
          v_files := CASE WHEN v_files IS NULL THEN '' ELSE v_files || '<EOF>' END
                     || p_ids_code || '_' || f.OBO_INVOICE || '.edi<NAME>' || v_text;
      END LOOP;
      SELECT v_files AS EDI FROM DUAL WHERE v_files IS NOT NULL;
  END;
END;
//
DELIMITER ;
