SET sql_mode=ORACLE;
-- PK_INVT_MAIN: inventory procedures called through ContextInventory (002).
-- SP_TIN_LPNS_GENERATE creates p_count pregenerated (PG) LPNs of a type for an owner in a depot and
-- returns their ids, comma separated, in p_keys (the keys their labels are printed by).
-- SP_RPT_LPNITEMS returns in p_query_result the query of the LPN item lines that match the filters
-- (one page, sorted), and in p_count_query how many lines match in all.
-- Every procedure answers 'EXIT_SUCCESS' in p_msg, or the reason it did nothing.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_INVT_MAIN AS
  PROCEDURE SP_TIN_LPNS_GENERATE(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_lpn_type IN VARCHAR2,
                                 p_count IN NUMBER, p_username IN VARCHAR2, p_keys OUT VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_RPT_LPNITEMS(p_lpn_owner_id IN NUMBER, p_lpn_depot_id IN NUMBER, p_query_result OUT VARCHAR2,
                            p_count_query OUT VARCHAR2, p_sort_expression IN VARCHAR2, p_skip IN NUMBER, p_take IN NUMBER,
                            p_lpn_code IN VARCHAR2, p_mai_sku IN VARCHAR2, p_mai_sku2 IN VARCHAR2, p_mai_description IN VARCHAR2,
                            p_lpi_qa_state_id IN NUMBER, p_lpi_lot IN VARCHAR2, p_lpi_serial IN VARCHAR2, p_mai_id IN NUMBER,
                            p_location IN VARCHAR2);
  -- 006 SWMAINTENANCE (MaintenanceContext): carrier types; each answers p_msg EXIT_SUCCESS or why it did nothing.
  PROCEDURE SP_TMT_CARRIER_TYPES_CREATE(p_owner_id IN NUMBER, p_code IN VARCHAR2, p_name IN VARCHAR2, p_description IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_CARRIER_TYPES_UPDATE(p_id IN NUMBER, p_owner_id IN NUMBER, p_code IN VARCHAR2, p_name IN VARCHAR2, p_description IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_CARRIER_TYPES_DELETED(p_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  -- 006 SWMAINTENANCE's initial inventory import (InterfaceItemsIB*): puts each right line that SQL*Loader loaded for the process
  -- (TIN_INVENTORY_LOADER) on its LPN (created, stored at the location, when no LPN has its code) and logs (TMT_ITEMS_LOADER_LOG) why
  -- each other line was left out; dates come as dd/mm/yyyy.
  PROCEDURE SP_INVENTORY_IMPORT_WIZARD(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_inserted_rows IN OUT VARCHAR2, p_rows_read IN OUT VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_INVT_MAIN AS
  PROCEDURE SP_TIN_LPNS_GENERATE(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_lpn_type IN VARCHAR2,
                                 p_count IN NUMBER, p_username IN VARCHAR2, p_keys OUT VARCHAR2, p_msg OUT VARCHAR2) AS
    v_found NUMBER;
    v_keys VARCHAR2(32000);
  BEGIN
    p_keys := NULL;
    IF p_count IS NULL OR p_count < 1 OR p_count <> FLOOR(p_count) THEN
      p_msg := 'La cantidad de pallets debe ser un entero mayor que cero';
      RETURN;
    END IF;
    SELECT COUNT(*) INTO v_found FROM TIN_LPN_TYPES
     WHERE LPT_CODE = p_lpn_type AND LPT_STATE = 'A' AND LPT_DELETED = 'N';
    IF v_found = 0 THEN
      p_msg := 'El tipo de pallet no existe o no está activo';
      RETURN;
    END IF;
    SELECT COUNT(*) INTO v_found FROM TMT_OWNER_DEPOTS
     WHERE ODP_OWNER_ID = p_owner_id AND ODP_DEPOT_ID = p_depot_id AND ODP_DELETED = 'N';
    IF v_found = 0 THEN
      p_msg := 'El propietario no opera en el almacén';
      RETURN;
    END IF;
    FOR i IN 1 .. p_count LOOP
      INSERT INTO TIN_LPNS (LPN_CODE, LPN_TYPE, LPN_STATE, LPN_OWNER_ID, LPN_DEPOT_ID, LPN_CREATED_BY, LPN_MODIFIED_BY)
      VALUES (p_lpn_type || LPAD(TIN_LPNS_CODE_SEQ.NEXTVAL, 8, '0'), p_lpn_type, 'PG', p_owner_id, p_depot_id, p_username, p_username);
      v_keys := CASE WHEN v_keys IS NULL THEN '' ELSE v_keys || ',' END || LAST_INSERT_ID();
    END LOOP;
    p_keys := v_keys;
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_RPT_LPNITEMS(p_lpn_owner_id IN NUMBER, p_lpn_depot_id IN NUMBER, p_query_result OUT VARCHAR2,
                            p_count_query OUT VARCHAR2, p_sort_expression IN VARCHAR2, p_skip IN NUMBER, p_take IN NUMBER,
                            p_lpn_code IN VARCHAR2, p_mai_sku IN VARCHAR2, p_mai_sku2 IN VARCHAR2, p_mai_description IN VARCHAR2,
                            p_lpi_qa_state_id IN NUMBER, p_lpi_lot IN VARCHAR2, p_lpi_serial IN VARCHAR2, p_mai_id IN NUMBER,
                            p_location IN VARCHAR2) AS
    v_where VARCHAR2(4000);
    v_order VARCHAR2(200) := 'LPN_CODE, MAI_SKU, LPI_ID';
    v_count NUMBER;
  BEGIN
    -- The values go into the text quoted (QUOTE) or as numbers; the sort only when it is a column
    -- name with an optional direction.
    v_where := ' WHERE LPN_OWNER_ID = ' || CAST(p_lpn_owner_id AS SIGNED) || ' AND LPN_DEPOT_ID = ' || CAST(p_lpn_depot_id AS SIGNED);
    IF p_lpn_code IS NOT NULL THEN v_where := v_where || ' AND LPN_CODE = ' || QUOTE(p_lpn_code); END IF;
    IF p_mai_sku IS NOT NULL THEN v_where := v_where || ' AND MAI_SKU LIKE ' || QUOTE('%' || p_mai_sku || '%'); END IF;
    IF p_mai_sku2 IS NOT NULL THEN v_where := v_where || ' AND MAI_SKU2 LIKE ' || QUOTE('%' || p_mai_sku2 || '%'); END IF;
    IF p_mai_description IS NOT NULL THEN v_where := v_where || ' AND MAI_DESCRIPTION LIKE ' || QUOTE('%' || p_mai_description || '%'); END IF;
    IF p_lpi_qa_state_id IS NOT NULL THEN v_where := v_where || ' AND LPI_QA_STATE_ID = ' || CAST(p_lpi_qa_state_id AS SIGNED); END IF;
    IF p_lpi_lot IS NOT NULL THEN v_where := v_where || ' AND LPI_LOT = ' || QUOTE(p_lpi_lot); END IF;
    IF p_lpi_serial IS NOT NULL THEN v_where := v_where || ' AND LPI_SERIAL = ' || QUOTE(p_lpi_serial); END IF;
    IF p_mai_id IS NOT NULL THEN v_where := v_where || ' AND LPI_ITEM_ID = ' || CAST(p_mai_id AS SIGNED); END IF;
    IF p_location IS NOT NULL THEN v_where := v_where || ' AND LPN_LOCATION = ' || QUOTE(p_location); END IF;
    IF p_sort_expression REGEXP '(?i)^[A-Za-z0-9_]+( +(ASC|DESC|ASCENDING|DESCENDING))?$' THEN
      v_order := REGEXP_REPLACE(REGEXP_REPLACE(p_sort_expression, '(?i)ascending$', 'ASC'), '(?i)descending$', 'DESC');
    END IF;
    SELECT COUNT(*) INTO v_count FROM VIN_LPNITEMS_VO1
     WHERE LPN_OWNER_ID = p_lpn_owner_id AND LPN_DEPOT_ID = p_lpn_depot_id
       AND (p_lpn_code IS NULL OR LPN_CODE = p_lpn_code)
       AND (p_mai_sku IS NULL OR MAI_SKU LIKE '%' || p_mai_sku || '%')
       AND (p_mai_sku2 IS NULL OR MAI_SKU2 LIKE '%' || p_mai_sku2 || '%')
       AND (p_mai_description IS NULL OR MAI_DESCRIPTION LIKE '%' || p_mai_description || '%')
       AND (p_lpi_qa_state_id IS NULL OR LPI_QA_STATE_ID = p_lpi_qa_state_id)
       AND (p_lpi_lot IS NULL OR LPI_LOT = p_lpi_lot)
       AND (p_lpi_serial IS NULL OR LPI_SERIAL = p_lpi_serial)
       AND (p_mai_id IS NULL OR LPI_ITEM_ID = p_mai_id)
       AND (p_location IS NULL OR LPN_LOCATION = p_location);
    p_query_result := 'SELECT LPI_ID, LPI_LPN_ID AS LPN_ID, LPN_CODE, LPN_LOCATION, MAI_SKU, MAI_SKU2, MAI_DESCRIPTION, '
                   || 'LPI_EACH_QTY, LPI_PACKING_QTY, LPI_QTY_BOOKING, LPI_QTY_AVAILABLE, UOM_CODE, MAI_PACKAGING, QST_NAME, '
                   || 'LPI_ITEM_ID AS MAI_ID, LPI_QA_STATE_ID AS QST_ID, LPI_LOT, LPI_SERIAL, LPI_EXPIRY_DATE, LPI_CREATED_DATE, LPI_INBOUND_DATE, LPI_WEIGHT '
                   || 'FROM VIN_LPNITEMS_VO1' || v_where || ' ORDER BY ' || v_order
                   || ' LIMIT ' || CAST(NVL(p_take, 2147483647) AS SIGNED) || ' OFFSET ' || CAST(NVL(p_skip, 0) AS SIGNED);
    p_count_query := v_count;
  END;
  -- 006 SWMAINTENANCE (MaintenanceContext): carrier types; each answers p_msg EXIT_SUCCESS or why it did nothing.
  PROCEDURE SP_TMT_CARRIER_TYPES_CREATE(p_owner_id IN NUMBER, p_code IN VARCHAR2, p_name IN VARCHAR2, p_description IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    INSERT INTO TMT_CARRIER_TYPES (CRT_OWNER_ID, CRT_CODE, CRT_NAME, CRT_DESCRIPTION, CRT_CREATED_BY, CRT_MODIFIED_BY)
    VALUES (p_owner_id, p_code, p_name, p_description, p_username, p_username);
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TMT_CARRIER_TYPES_UPDATE(p_id IN NUMBER, p_owner_id IN NUMBER, p_code IN VARCHAR2, p_name IN VARCHAR2, p_description IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_CARRIER_TYPES SET CRT_OWNER_ID = p_owner_id, CRT_CODE = p_code, CRT_NAME = p_name, CRT_DESCRIPTION = p_description, CRT_MODIFIED_BY = p_username, CRT_MODIFIED_ON = SYSDATE, CRT_VERSION = CRT_VERSION + 1
     WHERE CRT_ID = p_id AND CRT_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El tipo de contenedor no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_CARRIER_TYPES_DELETED(p_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_CARRIER_TYPES SET CRT_DELETED = 'Y', CRT_MODIFIED_BY = p_username, CRT_MODIFIED_ON = SYSDATE, CRT_VERSION = CRT_VERSION + 1
     WHERE CRT_ID = p_id AND CRT_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El tipo de contenedor no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_INVENTORY_IMPORT_WIZARD(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_inserted_rows IN OUT VARCHAR2, p_rows_read IN OUT VARCHAR2) AS
    v_read NUMBER := 0;
    v_inserted NUMBER := 0;
    v_item NUMBER;
    v_location NUMBER;
    v_lpn NUMBER;
    v_lpn_owner NUMBER;
    v_lpn_depot NUMBER;
    v_lpn_location NUMBER;
    v_lot VARCHAR2(1);
    v_expiry VARCHAR2(1);
    v_serial VARCHAR2(1);
    v_date DATE;
    v_err VARCHAR2(500);
  BEGIN
    FOR r IN (SELECT * FROM TIN_INVENTORY_LOADER WHERE INLDR_PROCESS_ID = p_process_id ORDER BY INLDR_LINE) LOOP
      v_read := v_read + 1;
      v_err := NULL;
      SELECT MAX(MAI_ID), MAX(MAI_LOT), MAX(MAI_EXPIRY_DATE), MAX(MAI_SERIAL_NUMBER) INTO v_item, v_lot, v_expiry, v_serial
        FROM TMT_ITEMS WHERE MAI_OWNER_ID = r.INLDR_OWNER_ID AND MAI_SKU = r.INLDR_SKU AND MAI_DELETED = 'N';
      SELECT MAX(RCP_ID) INTO v_location FROM VLY_RACK_POSITIONS_VO1 WHERE SEC_DEPOT_ID = r.INLDR_DEPOT_ID AND RCP_CODE = r.INLDR_LOCATION AND RCP_DELETED = 'N';
      SELECT MAX(LPN_ID), MAX(LPN_OWNER_ID), MAX(LPN_DEPOT_ID), MAX(LPN_LOCATION_ID) INTO v_lpn, v_lpn_owner, v_lpn_depot, v_lpn_location
        FROM TIN_LPNS WHERE LPN_CODE = r.INLDR_LPN;
      v_date := CASE WHEN r.INLDR_EXPIRY_DATE REGEXP '^[0-9]{1,2}/[0-9]{1,2}/[0-9]{4}$' THEN STR_TO_DATE(r.INLDR_EXPIRY_DATE, '%d/%m/%Y') END;
      IF v_item IS NULL THEN
        v_err := 'El SKU ' || r.INLDR_SKU || ' no existe';
      ELSIF v_location IS NULL THEN
        v_err := 'La ubicación ' || r.INLDR_LOCATION || ' no existe';
      ELSIF r.INLDR_LPN IS NULL THEN
        v_err := 'El LPN es obligatorio';
      ELSIF v_lpn IS NOT NULL AND (v_lpn_owner <> r.INLDR_OWNER_ID OR v_lpn_depot <> r.INLDR_DEPOT_ID OR NVL(v_lpn_location, 0) <> v_location) THEN
        v_err := 'El LPN ' || r.INLDR_LPN || ' ya existe en otra ubicación';
      ELSIF NOT (NVL(r.INLDR_QTY, '') REGEXP '^[0-9]+([.][0-9]+)?$') OR NOT (r.INLDR_QTY REGEXP '[1-9]') THEN
        v_err := 'La cantidad ' || r.INLDR_QTY || ' debe ser un número mayor que cero';
      ELSIF v_lot = 'Y' AND r.INLDR_LOT IS NULL THEN
        v_err := 'El material ' || r.INLDR_SKU || ' exige lote';
      ELSIF r.INLDR_EXPIRY_DATE IS NOT NULL AND v_date IS NULL OR v_expiry = 'Y' AND v_date IS NULL THEN
        v_err := 'La fecha de vencimiento debe ser dd/mm/aaaa';
      ELSIF v_serial = 'Y' AND r.INLDR_SERIAL IS NULL THEN
        v_err := 'El material ' || r.INLDR_SKU || ' exige serial';
      END IF;
      IF v_err IS NULL THEN
        IF v_lpn IS NULL THEN
          INSERT INTO TIN_LPNS (LPN_CODE, LPN_TYPE, LPN_STATE, LPN_OWNER_ID, LPN_DEPOT_ID, LPN_LOCATION_TYPE, LPN_LOCATION_ID, LPN_INTERFACE, LPN_CREATED_BY, LPN_MODIFIED_BY)
          VALUES (r.INLDR_LPN, 'PL', 'RI', r.INLDR_OWNER_ID, r.INLDR_DEPOT_ID, 'U', v_location, 'CI', p_username, p_username);
          v_lpn := LAST_INSERT_ID();
        END IF;
        INSERT INTO TIN_LPNITEMS (LPI_LPN_ID, LPI_ITEM_ID, LPI_UOM_ID, LPI_QTY, LPI_QA_STATE_ID, LPI_LOT, LPI_SERIAL, LPI_EXPIRY_DATE, LPI_INBOUND_DATE, LPI_CREATED_BY, LPI_MODIFIED_BY)
        SELECT v_lpn, MAI_ID, MAI_UOM_HANDLING_ID, r.INLDR_QTY, MAI_QA_STATE_DEFAULT, r.INLDR_LOT, r.INLDR_SERIAL, v_date, SYSDATE, p_username, p_username
          FROM TMT_ITEMS WHERE MAI_ID = v_item;
        v_inserted := v_inserted + 1;
      ELSE
        INSERT INTO TMT_ITEMS_LOADER_LOG (ILDRG_PROCESS_ID, ILDRG_LINE, ILDRG_ERROR_MESSAGE, ILDRG_CREATED_BY) VALUES (p_process_id, r.INLDR_LINE, v_err, p_username);
      END IF;
    END LOOP;
    p_rows_read := v_read;
    p_inserted_rows := v_inserted;
    p_msg := 'EXIT_SUCCESS';
  END;
END;
//
DELIMITER ;
