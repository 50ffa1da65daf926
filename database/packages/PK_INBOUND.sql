SET sql_mode=ORACLE;
-- PK_INBOUND: inbound order actions called through ContextInbound (008 SWInbound).
-- SP_ENABLED_ORDERS and SP_UNFILLED_ORDERS take the order ids as a comma-separated list (e.g.
-- "5,9,12") of the owner's depot. Unfilled sets pending orders (PE) aside as unattended (UF);
-- Enabled takes unattended orders (UF) back to pending. p_processed is how many orders changed,
-- p_skipped the ids left as they were (comma-separated), p_msg 'EXIT_SUCCESS'.
-- SP_COPY_INORDER copies an order and its lines as a new pending order whose root is the
-- original; p_msg is the new id, or -1 when the order does not exist.
-- SP_LABEL_INBOUNDORDER returns DPL label text: with p_item_id and p_qty 0, one label per line
-- of the order; else p_qty labels of the order's line of that item.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_INBOUND AS
  PROCEDURE SP_ENABLED_ORDERS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_orders IN VARCHAR2, p_username IN VARCHAR2,
                              p_processed OUT VARCHAR2, p_skipped OUT VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_UNFILLED_ORDERS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_orders IN VARCHAR2, p_username IN VARCHAR2,
                               p_processed OUT VARCHAR2, p_skipped OUT VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_COPY_INORDER(p_ibo_id IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_LABEL_INBOUNDORDER(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_ibo_id IN NUMBER, p_item_id IN NUMBER,
                                  p_qty IN NUMBER, p_username IN VARCHAR2, p_labels OUT VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_INBOUND AS
  -- Moves every listed order of the owner's depot in state p_from to p_to.
  PROCEDURE SP_CHANGE_STATE(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_orders IN VARCHAR2, p_username IN VARCHAR2,
                            p_from IN VARCHAR2, p_to IN VARCHAR2, p_processed OUT VARCHAR2, p_skipped OUT VARCHAR2, p_msg OUT VARCHAR2) AS
    v_rest VARCHAR2(32000) := p_orders || ',';
    v_id VARCHAR2(50);
    v_count NUMBER := 0;
  BEGIN
    p_skipped := '';
    WHILE INSTR(v_rest, ',') > 0 LOOP
      v_id := TRIM(SUBSTR(v_rest, 1, INSTR(v_rest, ',') - 1));
      v_rest := SUBSTR(v_rest, INSTR(v_rest, ',') + 1);
      IF v_id IS NOT NULL AND v_id <> '' THEN
        UPDATE TIB_INBOUND_ORDERS
           SET IBO_STATE = p_to, IBO_MODIFIED_BY = p_username, IBO_MODIFIED_ON = SYSDATE, IBO_VERSION = IBO_VERSION + 1
         WHERE IBO_ID = CAST(v_id AS SIGNED) AND IBO_OWNER_ID = p_owner_id AND IBO_DEPOT_ID = p_depot_id
           AND IBO_STATE = p_from AND IBO_DELETED = 'N';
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

  PROCEDURE SP_ENABLED_ORDERS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_orders IN VARCHAR2, p_username IN VARCHAR2,
                              p_processed OUT VARCHAR2, p_skipped OUT VARCHAR2, p_msg OUT VARCHAR2) AS
  BEGIN
    SP_CHANGE_STATE(p_owner_id, p_depot_id, p_orders, p_username, 'UF', 'PE', p_processed, p_skipped, p_msg);
  END;

  PROCEDURE SP_UNFILLED_ORDERS(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_orders IN VARCHAR2, p_username IN VARCHAR2,
                               p_processed OUT VARCHAR2, p_skipped OUT VARCHAR2, p_msg OUT VARCHAR2) AS
  BEGIN
    SP_CHANGE_STATE(p_owner_id, p_depot_id, p_orders, p_username, 'PE', 'UF', p_processed, p_skipped, p_msg);
  END;

  PROCEDURE SP_COPY_INORDER(p_ibo_id IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2) AS
    v_found NUMBER;
    v_new NUMBER;
  BEGIN
    SELECT COUNT(*) INTO v_found FROM TIB_INBOUND_ORDERS WHERE IBO_ID = p_ibo_id AND IBO_DELETED = 'N';
    IF v_found = 0 THEN
      p_msg := '-1';
      RETURN;
    END IF;
    v_new := TIB_INBOUND_ORDERS_SEQ.NEXTVAL;
    INSERT INTO TIB_INBOUND_ORDERS (IBO_ID, IBO_OWNER_ID, IBO_DEPOT_ID, IBO_ORDER, IBO_ORDER2, IBO_PURCHASE_ORDER, IBO_INVOICE,
           IBO_ORDER_DATE, IBO_PROVIDER_ID, IBO_INBOUNDTYPE_ID, IBO_SERVICE_DATE, IBO_NOTE, IBO_STATE, IBO_ROOT_ID, IBO_INTERFACE,
           IBO_CREATED_BY, IBO_CREATED_ON, IBO_MODIFIED_BY, IBO_MODIFIED_ON, IBO_VERSION, IBO_DELETED)
    SELECT v_new, IBO_OWNER_ID, IBO_DEPOT_ID, IBO_ORDER, IBO_ORDER2, IBO_PURCHASE_ORDER, IBO_INVOICE, SYSDATE, IBO_PROVIDER_ID,
           IBO_INBOUNDTYPE_ID, IBO_SERVICE_DATE, IBO_NOTE, 'PE', IBO_ID, 'N', p_username, SYSDATE, p_username, SYSDATE, 1, 'N'
      FROM TIB_INBOUND_ORDERS WHERE IBO_ID = p_ibo_id;
    INSERT INTO TIB_INBOUND_ORDERLINES (IOL_ID, IOL_INORDER_ID, IOL_ITEM_ID, IOL_UOM_ID, IOL_QTY, IOL_QTY_CS, IOL_QTY_RECEIVED,
           IOL_QTY_RECEIVED_CS, IOL_PACKAGING, IOL_PRICE, IOL_TAXES, IOL_PRICETAX, IOL_VALUE, IOL_WEIGHT, IOL_REFERENCE, IOL_LOT,
           IOL_CREATED_DATE, IOL_EXPIRY_DATE, IOL_SERIAL, IOL_STATE, IOL_CREATED_BY, IOL_CREATED_ON, IOL_MODIFIED_BY,
           IOL_MODIFIED_ON, IOL_VERSION, IOL_DELETED)
    SELECT TIB_INBOUND_ORDERLINES_SEQ.NEXTVAL, v_new, IOL_ITEM_ID, IOL_UOM_ID, IOL_QTY, IOL_QTY_CS, 0, 0, IOL_PACKAGING, IOL_PRICE,
           IOL_TAXES, IOL_PRICETAX, IOL_VALUE, IOL_WEIGHT, IOL_REFERENCE, IOL_LOT, IOL_CREATED_DATE, IOL_EXPIRY_DATE, IOL_SERIAL,
           'A', p_username, SYSDATE, p_username, SYSDATE, 1, 'N'
      FROM TIB_INBOUND_ORDERLINES WHERE IOL_INORDER_ID = p_ibo_id AND IOL_DELETED = 'N' ORDER BY IOL_ID;
    COMMIT;
    p_msg := v_new;
  END;

  PROCEDURE SP_LABEL_INBOUNDORDER(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_ibo_id IN NUMBER, p_item_id IN NUMBER,
                                  p_qty IN NUMBER, p_username IN VARCHAR2, p_labels OUT VARCHAR2) AS
    v_copies NUMBER;
  BEGIN
    p_labels := '';
    FOR r IN (SELECT o.IBO_ORDER, o.IBO_ID, l.MAI_SKU, l.MAI_DESCRIPTION, l.IOL_QTY, l.IOL_LOT
                FROM VIB_INBOUND_ORDERS_VO1 o JOIN VIB_INBOUND_ORDERLINES_VO1 l ON l.IOL_INORDER_ID = o.IBO_ID
               WHERE o.IBO_ID = p_ibo_id AND o.IBO_OWNER_ID = p_owner_id AND o.IBO_DEPOT_ID = p_depot_id
                 AND (p_item_id = 0 OR l.IOL_ITEM_ID = p_item_id)
               ORDER BY l.IOL_ID) LOOP
      v_copies := CASE WHEN p_item_id = 0 AND p_qty = 0 THEN 1 ELSE p_qty END;
      FOR i IN 1 .. v_copies LOOP
        p_labels := p_labels || CHR(2) || 'L' || CHR(13) || CHR(10) || 'D11' || CHR(13) || CHR(10)
                 || '1911A1201500020ORDEN ' || r.IBO_ORDER || ' ID ' || r.IBO_ID || CHR(13) || CHR(10)
                 || '1911A1001100020' || r.MAI_SKU || ' ' || SUBSTR(r.MAI_DESCRIPTION, 1, 30) || CHR(13) || CHR(10)
                 || '1911A1000700020CANT ' || r.IOL_QTY || ' LOTE ' || NVL(r.IOL_LOT, '-') || CHR(13) || CHR(10)
                 || '1911A1000300020' || p_username || ' ' || TO_CHAR(SYSDATE, 'DD/MM/YYYY HH24:MI') || CHR(13) || CHR(10)
                 || 'E' || CHR(13) || CHR(10);
      END LOOP;
    END LOOP;
  END;
END;
//
DELIMITER ;
