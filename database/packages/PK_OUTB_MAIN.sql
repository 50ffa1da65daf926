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
  -- SP_OUTBOUNDORDERS_IMPORT_WZRD: 009's order import wizard (InterfaceOutboundOrdersSPMDI) stages a sheet's rows in
  -- TOB_OUTBOUND_ORDERS_LOADER under a load process; each row is a line of the order N_ORDER, which the first of its rows
  -- creates (pending) with the customer (CUSTOMER_NIT), type, stores, cities and dates (dd/mm/aaaa) it names. A row that
  -- can't be taken is logged (TMT_ITEMS_LOADER_LOG) with why; p_inserted_rows: lines created, p_rows_read: rows read.
  PROCEDURE SP_OUTBOUNDORDERS_IMPORT_WZRD(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2, p_inserted_rows OUT VARCHAR2, p_rows_read OUT VARCHAR2);
  -- SP_OUTBOUND_COMPLETE: ends a dispatch (TOB_OUTBOUND_TASKS.TOB_ID) of the owner's depot once every packing slip it
  -- carries (TOB_OUTBOUNDTASK_PSLIPS) is certified: its warehouse task is completed, its progress at its total.
  PROCEDURE SP_OUTBOUND_COMPLETE(p_tob_id IN NUMBER, p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_OUTB_MAIN AS
  FUNCTION F_DATE_OK(p_date IN VARCHAR2) RETURN NUMBER AS
  BEGIN
    IF p_date IS NULL OR (p_date REGEXP '^[0-9]{1,2}/[0-9]{1,2}/[0-9]{4}$' AND DATE_ADD(STR_TO_DATE(p_date, '%d/%m/%Y'), INTERVAL 0 DAY) IS NOT NULL) THEN
      RETURN 1;
    END IF;
    RETURN 0;
  END;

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
     WHERE FIND_IN_SET(CAST(p.PRO_ID AS CHAR), REPLACE(REPLACE(p_processorder_ids, ';', ','), ' ', '')) > 0 AND p.PRO_DELETED = 'N'
       AND NOT EXISTS (SELECT 1 FROM TOB_ORDERPLANNING_LINES x WHERE x.OPL_ORDERPLANNING_ID = p_orderplanning_id AND x.OPL_PROCESSORDER_ID = p.PRO_ID);
    COMMIT;
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_ORDEPLANNING_LINES_DELETE(p_opl_ids IN VARCHAR2, p_username IN VARCHAR2, p_msg OUT VARCHAR2) AS
  BEGIN
    DELETE FROM TOB_ORDERPLANNING_LINES WHERE FIND_IN_SET(CAST(OPL_ID AS CHAR), REPLACE(REPLACE(p_opl_ids, ';', ','), ' ', '')) > 0;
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

  PROCEDURE SP_OUTBOUNDORDERS_IMPORT_WZRD(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2, p_inserted_rows OUT VARCHAR2, p_rows_read OUT VARCHAR2) AS
    v_read NUMBER := 0;
    v_inserted NUMBER := 0;
    v_last NUMBER;
    v_err VARCHAR2(500);
    v_order NUMBER; v_customer NUMBER; v_type NUMBER; v_item NUMBER; v_uom NUMBER;
    v_store NUMBER; v_city NUMBER; v_store2 NUMBER; v_city2 NUMBER;
  BEGIN
    SELECT NVL(MAX(OBO_ID), 0) INTO v_last FROM TOB_OUTBOUND_ORDERS;
    FOR r IN (SELECT * FROM TOB_OUTBOUND_ORDERS_LOADER WHERE OOLDR_PROCESS_ID = p_process_id ORDER BY OOLDR_LINE) LOOP
      v_read := v_read + 1;
      v_err := NULL;
      SELECT MAX(OBO_ID) INTO v_order FROM TOB_OUTBOUND_ORDERS
       WHERE OBO_OWNER_ID = r.OOLDR_OWNER_ID AND OBO_DEPOT_ID = r.OOLDR_DEPOT_ID AND OBO_ORDER = r.N_ORDER AND OBO_DELETED = 'N';
      SELECT MAX(CST_ID) INTO v_customer FROM TMT_CUSTOMERS WHERE CST_OWNER_ID = r.OOLDR_OWNER_ID AND CST_UID = r.CUSTOMER_NIT AND CST_DELETED = 'N';
      SELECT MAX(OBT_ID) INTO v_type FROM TMT_OUTBOUND_TYPES
       WHERE OBT_OWNER_ID = r.OOLDR_OWNER_ID AND OBT_DEPOT_ID = r.OOLDR_DEPOT_ID AND OBT_CODE = r.OUTBOUNDTYPE_CODE;
      SELECT MAX(MAI_ID), MAX(MAI_UOM_HANDLING_ID) INTO v_item, v_uom FROM TMT_ITEMS WHERE MAI_OWNER_ID = r.OOLDR_OWNER_ID AND MAI_SKU = r.SKU;
      IF r.UOM_CODE IS NOT NULL THEN
        SELECT MAX(UOM_ID) INTO v_uom FROM TIN_UOMS WHERE UOM_OWNER_ID = r.OOLDR_OWNER_ID AND UOM_CODE = r.UOM_CODE;
      END IF;
      SELECT MAX(STR_ID), MAX(STR_CITY_ID) INTO v_store, v_city FROM TMT_STORES WHERE STR_CUSTOMER_ID = v_customer AND STR_CODE = r.STORE_CODE;
      SELECT MAX(STR_ID), MAX(STR_CITY_ID) INTO v_store2, v_city2 FROM TMT_STORES WHERE STR_CUSTOMER_ID = v_customer AND STR_CODE = r.STORE2_CODE;
      IF r.CITY_CODE IS NOT NULL THEN
        SELECT MAX(CIT_ID) INTO v_city FROM TMT_CITIES WHERE CIT_CODE = r.CITY_CODE;
      END IF;
      IF r.STORE2_CITY_CODE IS NOT NULL THEN
        SELECT MAX(CIT_ID) INTO v_city2 FROM TMT_CITIES WHERE CIT_CODE = r.STORE2_CITY_CODE;
      END IF;
      IF r.N_ORDER IS NULL THEN
        v_err := 'El número del pedido es obligatorio';
      ELSIF v_order <= v_last THEN
        v_err := 'El pedido ' || r.N_ORDER || ' ya existe';
      ELSIF v_customer IS NULL THEN
        v_err := 'El cliente ' || r.CUSTOMER_NIT || ' no existe';
      ELSIF v_type IS NULL THEN
        v_err := 'El tipo de salida ' || r.OUTBOUNDTYPE_CODE || ' no existe';
      ELSIF v_item IS NULL THEN
        v_err := 'El SKU ' || r.SKU || ' no existe';
      ELSIF v_uom IS NULL THEN
        v_err := 'La unidad ' || r.UOM_CODE || ' no existe';
      ELSIF (r.STORE_CODE IS NOT NULL AND v_store IS NULL) OR (r.STORE2_CODE IS NOT NULL AND v_store2 IS NULL) THEN
        v_err := 'La tienda ' || NVL2(v_store, r.STORE2_CODE, r.STORE_CODE) || ' no existe';
      ELSIF (r.CITY_CODE IS NOT NULL AND v_city IS NULL) OR (r.STORE2_CITY_CODE IS NOT NULL AND v_city2 IS NULL) THEN
        v_err := 'La ciudad ' || NVL2(v_city, r.STORE2_CITY_CODE, r.CITY_CODE) || ' no existe';
      ELSIF NOT NVL(r.QTY, '') REGEXP '^[0-9]+([.][0-9]+)?$' OR CAST(r.QTY AS DECIMAL(18,6)) <= 0 THEN
        v_err := 'La cantidad debe ser un número mayor que cero';
      ELSIF NOT NVL(r.VALUE, '0') REGEXP '^[0-9]+([.][0-9]+)?$' OR NOT NVL(r.PRIORITY, '0') REGEXP '^[0-9]+$' THEN
        v_err := 'El valor y la prioridad deben ser números';
      ELSIF F_DATE_OK(r.ORDER_DATE) + F_DATE_OK(r.SERVICE_DATE) + F_DATE_OK(r.SERVICE_DATE_MIN) + F_DATE_OK(r.SERVICE_DATE_MAX) < 4 THEN
        v_err := 'Las fechas deben ser dd/mm/aaaa';
      END IF;
      IF v_err IS NULL THEN
        IF v_order IS NULL THEN
          v_order := TOB_OUTBOUND_ORDERS_SEQ.NEXTVAL;
          INSERT INTO TOB_OUTBOUND_ORDERS (OBO_ID, OBO_OWNER_ID, OBO_DEPOT_ID, OBO_ORDER, OBO_ORDER2, OBO_PURCHASE_ORDER, OBO_ORDER_DATE,
                 OBO_CUSTOMER_ID, OBO_STORE_ID, OBO_STORE_CITY_ID, OBO_STORE_ADDRESS, OBO_STORE_PHONE, OBO_STORE2_ID, OBO_STORE2_CITY_ID,
                 OBO_STORE2_ADDRESS, OBO_STORE2_PHONE, OBO_OUTBOUNDTYPE_ID, OBO_SERVICE_DATE, OBO_SERVICE_DATE_MIN, OBO_SERVICE_DATE_MAX,
                 OBO_NOTE, OBO_STATE, OBO_PRIORITY, OBO_CREATED_BY, OBO_MODIFIED_BY)
          VALUES (v_order, r.OOLDR_OWNER_ID, r.OOLDR_DEPOT_ID, r.N_ORDER, r.ORDER2, r.PURCHASE_ORDER, STR_TO_DATE(r.ORDER_DATE, '%d/%m/%Y'),
                 v_customer, v_store, v_city, r.STORE_ADDRESS, r.STORE_PHONE, v_store2, v_city2, r.STORE2_ADDRESS, r.STORE2_PHONE, v_type,
                 STR_TO_DATE(r.SERVICE_DATE, '%d/%m/%Y'), STR_TO_DATE(r.SERVICE_DATE_MIN, '%d/%m/%Y'), STR_TO_DATE(r.SERVICE_DATE_MAX, '%d/%m/%Y'),
                 r.NOTE, 'PE', NVL(r.PRIORITY, 0), p_username, p_username);
        END IF;
        INSERT INTO TOB_OUTBOUND_ORDERLINES (OOL_ID, OOL_ORDER_ID, OOL_ITEM_ID, OOL_UOM_ID, OOL_QTY, OOL_REFERENCE, OOL_VALUE, OOL_CREATED_BY, OOL_MODIFIED_BY)
        VALUES (TOB_OUTBOUND_ORDERLINES_SEQ.NEXTVAL, v_order, v_item, v_uom, r.QTY, r.REFERENCE, r.VALUE, p_username, p_username);
        v_inserted := v_inserted + 1;
      ELSE
        INSERT INTO TMT_ITEMS_LOADER_LOG (ILDRG_PROCESS_ID, ILDRG_LINE, ILDRG_ERROR_MESSAGE, ILDRG_CREATED_BY) VALUES (p_process_id, r.OOLDR_LINE, v_err, p_username);
      END IF;
    END LOOP;
    COMMIT;
    p_rows_read := v_read;
    p_inserted_rows := v_inserted;
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_OUTBOUND_COMPLETE(p_tob_id IN NUMBER, p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2) AS
    v_task NUMBER;
    v_open NUMBER;
  BEGIN
    SELECT MAX(t.TOB_TASK_ID), COUNT(*) INTO v_task, v_open FROM TOB_OUTBOUND_TASKS t
      JOIN TIN_PACKING_SLIP s ON s.TPS_ID = t.TOB_PACKING_SLIP_ID AND s.TPS_OWNER_ID = p_owner_id AND s.TPS_DEPOT_ID = p_depot_id
     WHERE t.TOB_ID = p_tob_id;
    IF v_open = 0 THEN
      p_msg := 'El despacho ' || p_tob_id || ' no existe.';
      RETURN;
    END IF;
    SELECT COUNT(*) INTO v_open FROM TOB_OUTBOUNDTASK_PSLIPS WHERE OTP_OUTBOUNDTASK_ID = p_tob_id AND OTP_CONFIRMED = 'N' AND OTP_DELETED = 'N';
    IF v_open > 0 THEN
      p_msg := 'El despacho ' || p_tob_id || ' tiene ' || v_open || ' remisiones sin certificar.';
      RETURN;
    END IF;
    UPDATE TMT_TASKS SET TSK_STATE = 'CP', TSK_END_DATE = SYSDATE, TSK_PROGRESS = TSK_TOTAL WHERE TSK_ID = v_task;
    COMMIT;
    p_msg := 'EXIT_SUCCESS';
  END;
END;
//
DELIMITER ;
