SET sql_mode=ORACLE;
-- PK_OUTB_MAIN: picking process maintenance called through ContextOutbound (009 ElvoVan); p_msg is
-- 'EXIT_SUCCESS', else the message to show.
-- SP_DELETE_PROCESS_VLD allows deleting a process that is pending (PE) and holds no live bookings;
-- SP_DELETE_PROCESS marks it deleted and lets its orders go (its TOB_PROCESS_ORDERLINES rows).
-- SP_ORDERS_PLANNING_CREATE / _UPDATE / _DELETE keep the order plans (p_OPN_ID: the new plan's id; a name
-- must be given); SP_ORDERPLANNING_LINES_CREATE adds to a plan the processes whose ids p_processorder_ids lists
-- (comma-separated) and that it does not hold yet; SP_ORDEPLANNING_LINES_DELETE removes the plan lines whose
-- ids p_opl_ids lists.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_OUTB_MAIN AS
  PROCEDURE SP_DELETE_PROCESS_VLD(p_process_id IN NUMBER, p_msg OUT VARCHAR2);
  PROCEDURE SP_DELETE_PROCESS(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_ORDERS_PLANNING_CREATE(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_opn_name IN VARCHAR2, p_orderplanning_type_id IN NUMBER,
                                      p_opn_description IN VARCHAR2, p_username IN VARCHAR2, p_msg OUT VARCHAR2, p_opn_id OUT VARCHAR2);
  PROCEDURE SP_ORDERS_PLANNING_UPDATE(p_opn_id IN NUMBER, p_opn_name IN VARCHAR2, p_orderplanning_type_id IN NUMBER, p_opn_description IN VARCHAR2,
                                      p_username IN VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_ORDERS_PLANNING_DELETE(p_opn_id IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_ORDERPLANNING_LINES_CREATE(p_orderplanning_id IN NUMBER, p_processorder_ids IN VARCHAR2, p_username IN VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_ORDEPLANNING_LINES_DELETE(p_opl_ids IN VARCHAR2, p_username IN VARCHAR2, p_msg OUT VARCHAR2);
  -- 006 SWMAINTENANCE's invoice import (InterfaceInvoice*): writes the invoice number of each outbound order that the loaded lines of a
  -- process name (TOB_INVOICES_LOADER), logs (TMT_ITEMS_LOADER_LOG) why each other line was left out; p_updated_rows how many were written.
  PROCEDURE SP_TOB_INVOICES_UPDATE(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_updated_rows IN OUT VARCHAR2, p_rows_read IN OUT VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_OUTB_MAIN AS
  PROCEDURE SP_DELETE_PROCESS_VLD(p_process_id IN NUMBER, p_msg OUT VARCHAR2) AS
    v_state VARCHAR2(5);
    v_booked NUMBER;
  BEGIN
    SELECT MAX(PRO_STATE) INTO v_state FROM TOB_PROCESS_ORDERS WHERE PRO_ID = p_process_id AND PRO_DELETED = 'N';
    SELECT COUNT(*) INTO v_booked FROM TIN_LPN_BOOKINGS
     WHERE LPB_TYPE_REFERENCE = 'P' AND LPB_REFERENCE = CAST(p_process_id AS CHAR) AND LPB_DELETED = 'N';
    IF v_state IS NULL THEN
      p_msg := 'El proceso ' || p_process_id || ' no existe.';
    ELSIF v_state <> 'PE' THEN
      p_msg := 'El proceso ' || p_process_id || ' no está pendiente (estado ' || v_state || '): no se puede eliminar.';
    ELSIF v_booked > 0 THEN
      p_msg := 'El proceso ' || p_process_id || ' tiene reservas: libérelas antes de eliminarlo.';
    ELSE
      p_msg := 'EXIT_SUCCESS';
    END IF;
  END;

  PROCEDURE SP_DELETE_PROCESS(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2) AS
  BEGIN
    SP_DELETE_PROCESS_VLD(p_process_id, p_msg);
    IF p_msg = 'EXIT_SUCCESS' THEN
      DELETE FROM TOB_PROCESS_ORDERLINES WHERE POL_PROCESS_ID = p_process_id;
      UPDATE TOB_PROCESS_ORDERS SET PRO_DELETED = 'Y', PRO_MODIFIED_BY = p_username, PRO_MODIFIED_ON = SYSDATE WHERE PRO_ID = p_process_id;
      COMMIT;
    END IF;
  END;

  PROCEDURE SP_ORDERS_PLANNING_CREATE(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_opn_name IN VARCHAR2, p_orderplanning_type_id IN NUMBER,
                                      p_opn_description IN VARCHAR2, p_username IN VARCHAR2, p_msg OUT VARCHAR2, p_opn_id OUT VARCHAR2) AS
  BEGIN
    IF TRIM(p_opn_name) IS NULL THEN
      p_msg := 'La planeación necesita un nombre.';
      RETURN;
    END IF;
    INSERT INTO TOB_ORDERS_PLANNING (OPN_OWNER_ID, OPN_DEPOT_ID, OPN_NAME, OPN_DESCRIPTION, OPN_ORDERPLANNING_TYPE_ID, OPN_CREATED_BY, OPN_MODIFIED_BY)
    VALUES (p_owner_id, p_depot_id, p_opn_name, p_opn_description, p_orderplanning_type_id, p_username, p_username);
    p_opn_id := LAST_INSERT_ID();
    COMMIT;
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_ORDERS_PLANNING_UPDATE(p_opn_id IN NUMBER, p_opn_name IN VARCHAR2, p_orderplanning_type_id IN NUMBER, p_opn_description IN VARCHAR2,
                                      p_username IN VARCHAR2, p_msg OUT VARCHAR2) AS
  BEGIN
    IF TRIM(p_opn_name) IS NULL THEN
      p_msg := 'La planeación necesita un nombre.';
      RETURN;
    END IF;
    UPDATE TOB_ORDERS_PLANNING SET OPN_NAME = p_opn_name, OPN_ORDERPLANNING_TYPE_ID = p_orderplanning_type_id, OPN_DESCRIPTION = p_opn_description,
           OPN_MODIFIED_BY = p_username, OPN_MODIFIED_ON = SYSDATE WHERE OPN_ID = p_opn_id AND OPN_DELETED = 'N';
    COMMIT;
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_ORDERS_PLANNING_DELETE(p_opn_id IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2) AS
  BEGIN
    DELETE FROM TOB_ORDERPLANNING_LINES WHERE OPL_ORDERPLANNING_ID = p_opn_id;
    UPDATE TOB_ORDERS_PLANNING SET OPN_DELETED = 'Y', OPN_MODIFIED_BY = p_username, OPN_MODIFIED_ON = SYSDATE WHERE OPN_ID = p_opn_id;
    COMMIT;
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_ORDERPLANNING_LINES_CREATE(p_orderplanning_id IN NUMBER, p_processorder_ids IN VARCHAR2, p_username IN VARCHAR2, p_msg OUT VARCHAR2) AS
  BEGIN
    INSERT INTO TOB_ORDERPLANNING_LINES (OPL_ORDERPLANNING_ID, OPL_PROCESSORDER_ID, OPL_CREATED_BY)
    SELECT p_orderplanning_id, p.PRO_ID, p_username FROM TOB_PROCESS_ORDERS p
     WHERE FIND_IN_SET(CAST(p.PRO_ID AS CHAR), REPLACE(p_processorder_ids, ' ', '')) > 0 AND p.PRO_DELETED = 'N'
       AND NOT EXISTS (SELECT 1 FROM TOB_ORDERPLANNING_LINES x WHERE x.OPL_ORDERPLANNING_ID = p_orderplanning_id AND x.OPL_PROCESSORDER_ID = p.PRO_ID);
    COMMIT;
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_ORDEPLANNING_LINES_DELETE(p_opl_ids IN VARCHAR2, p_username IN VARCHAR2, p_msg OUT VARCHAR2) AS
  BEGIN
    DELETE FROM TOB_ORDERPLANNING_LINES WHERE FIND_IN_SET(CAST(OPL_ID AS CHAR), REPLACE(p_opl_ids, ' ', '')) > 0;
    COMMIT;
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TOB_INVOICES_UPDATE(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_updated_rows IN OUT VARCHAR2, p_rows_read IN OUT VARCHAR2) AS
    v_read NUMBER := 0;
    v_updated NUMBER := 0;
    v_order NUMBER;
    v_err VARCHAR2(500);
  BEGIN
    FOR r IN (SELECT * FROM TOB_INVOICES_LOADER WHERE OILDR_PROCESS_ID = p_process_id ORDER BY OILDR_LINE) LOOP
      v_read := v_read + 1;
      v_err := NULL;
      SELECT MAX(OBO_ID) INTO v_order FROM TOB_OUTBOUND_ORDERS
       WHERE OBO_OWNER_ID = r.OILDR_OWNER_ID AND OBO_DEPOT_ID = r.OILDR_DEPOT_ID AND OBO_ORDER = r.OILDR_ORDER_NUMBER AND OBO_DELETED = 'N';
      IF v_order IS NULL THEN
        v_err := 'El pedido ' || r.OILDR_ORDER_NUMBER || ' no existe';
      ELSIF r.OILDR_INVOICE_NUMBER IS NULL THEN
        v_err := 'El número de factura es obligatorio';
      ELSIF r.OILDR_INVOICE_DATE IS NOT NULL AND NOT (r.OILDR_INVOICE_DATE REGEXP '^[0-9]{1,2}/[0-9]{1,2}/[0-9]{4}$' AND STR_TO_DATE(r.OILDR_INVOICE_DATE, '%d/%m/%Y') IS NOT NULL) THEN
        v_err := 'La fecha de la factura debe ser dd/mm/aaaa';
      END IF;
      IF v_err IS NULL THEN
        UPDATE TOB_OUTBOUND_ORDERS SET OBO_INVOICE = r.OILDR_INVOICE_NUMBER, OBO_MODIFIED_BY = p_username, OBO_MODIFIED_ON = SYSDATE, OBO_VERSION = OBO_VERSION + 1
         WHERE OBO_ID = v_order;
        v_updated := v_updated + 1;
      ELSE
        INSERT INTO TMT_ITEMS_LOADER_LOG (ILDRG_PROCESS_ID, ILDRG_LINE, ILDRG_ERROR_MESSAGE, ILDRG_CREATED_BY) VALUES (p_process_id, r.OILDR_LINE, v_err, p_username);
      END IF;
    END LOOP;
    p_rows_read := v_read;
    p_updated_rows := v_updated;
    p_msg := 'EXIT_SUCCESS';
  END;
END;
//
DELIMITER ;
