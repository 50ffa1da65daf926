SET sql_mode=ORACLE;
-- PK_MNTCE_ITEMS: 006 SWMAINTENANCE (MaintenanceContext) item maintenance: EAN structures, item fields, the items with their codes and units, and the item import wizards.
-- Each procedure answers p_msg 'EXIT_SUCCESS', or why it did nothing.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_MNTCE_ITEMS AS
  PROCEDURE SP_TMT_EAN_STRUCTURE_CREATE(p_estr_owner_id IN NUMBER, p_estr_depot_id IN NUMBER, p_estr_ean_id IN NUMBER, p_estr_ean_length IN NUMBER, p_estr_description IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_estr_id IN OUT NUMBER);
  PROCEDURE SP_TMT_EAN_STRUCTURE_UPDATE(p_estr_id IN NUMBER, p_estr_ean_id IN NUMBER, p_estr_ean_length IN NUMBER, p_estr_description IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_EAN_STRUCTURE_DELETE(p_estr_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_ITEM_FIELDS_CREATE(p_ifl_owner_id IN NUMBER, p_ifl_itemtype_id IN NUMBER, p_ifl_mandatory IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_ifl_list_id IN NUMBER, p_ifl_default_value IN NUMBER);
  PROCEDURE SP_TMT_ITEM_FIELDS_DELETE(p_ifl_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_EAN_STRLINES_CREATE(p_strl_structure_id IN NUMBER, p_strl_object_id IN NUMBER, p_strl_expression IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_EAN_STRLINES_UPDATE(p_strl_id IN NUMBER, p_strl_object_id IN NUMBER, p_strl_expression IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_EAN_STRLINES_DELETE(p_strl_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_ITEMS_CREATE(p_mai_owner_id IN NUMBER, p_mai_sku IN VARCHAR2, p_mai_description IN VARCHAR2, p_mai_itemtype_id IN NUMBER, p_mai_state IN VARCHAR2, p_mai_price IN NUMBER, p_mai_uom_handling_id IN NUMBER, p_mai_uom_inbound_id IN NUMBER, p_mai_uom_outbound_id IN NUMBER, p_mai_weighing IN VARCHAR2, p_mai_serial_number IN VARCHAR2, p_mai_lot IN VARCHAR2, p_mai_expiry_date IN VARCHAR2, p_mai_created_date IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_mai_id IN OUT NUMBER, p_mai_sku2 IN VARCHAR2, p_mai_slotting_classification IN VARCHAR2, p_mai_uom_packing_id IN NUMBER, p_mai_stock_min IN NUMBER, p_mai_stock_max IN NUMBER, p_mai_picking_min IN NUMBER, p_mai_picking_max IN NUMBER, p_mai_tolerance IN NUMBER, p_mai_qa_state_default IN NUMBER, p_mai_packaging IN NUMBER, p_mai_shelf_life IN NUMBER, p_mai_category_id IN NUMBER, p_mai_brand_id IN NUMBER, p_mai_provider_id IN NUMBER);
  PROCEDURE SP_TMT_ITEMS_UPDATE(p_mai_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_mai_itemtype_id IN NUMBER, p_mai_description IN VARCHAR2, p_mai_state IN VARCHAR2, p_mai_price IN NUMBER, p_mai_uom_handling_id IN NUMBER, p_mai_uom_inbound_id IN NUMBER, p_mai_uom_outbound_id IN NUMBER, p_mai_weighing IN VARCHAR2, p_mai_serial_number IN VARCHAR2, p_mai_lot IN VARCHAR2, p_mai_expiry_date IN VARCHAR2, p_mai_created_date IN VARCHAR2, p_mai_sku2 IN VARCHAR2, p_mai_slotting_classification IN VARCHAR2, p_mai_uom_packing_id IN NUMBER, p_mai_stock_min IN NUMBER, p_mai_stock_max IN NUMBER, p_mai_picking_min IN NUMBER, p_mai_picking_max IN NUMBER, p_mai_tolerance IN NUMBER, p_mai_qa_state_default IN NUMBER, p_mai_shelf_life IN NUMBER, p_mai_category_id IN NUMBER, p_mai_brand_id IN NUMBER, p_mai_provider_id IN NUMBER);
  PROCEDURE SP_TMT_ITEM_EANS_CREATE(p_ien_mai_id IN NUMBER, p_ien_ean_id IN NUMBER, p_ien_value IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_ien_id IN OUT NUMBER);
  PROCEDURE SP_TMT_ITEM_EANS_DELETE(p_ien_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_ITEM_UOMS_CREATE(p_itu_item_id IN NUMBER, p_itu_uom_id IN NUMBER, p_itu_each_value IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_itu_id IN OUT NUMBER, p_itu_length_value IN NUMBER, p_itu_width_value IN NUMBER, p_itu_height_value IN NUMBER, p_itu_volume_value IN NUMBER, p_itu_weight_value IN NUMBER, p_itu_units_pallet_value IN NUMBER, p_itu_denominator_value IN NUMBER, p_itu_numerator_value IN NUMBER, p_itu_ean_code IN VARCHAR2);
  PROCEDURE SP_TMT_ITEM_UOMS_UPDATE(p_itu_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_itu_uom_id IN NUMBER, p_itu_each_value IN NUMBER, p_itu_length_value IN NUMBER, p_itu_width_value IN NUMBER, p_itu_height_value IN NUMBER, p_itu_volume_value IN NUMBER, p_itu_weight_value IN NUMBER, p_itu_units_pallet_value IN NUMBER, p_itu_denominator_value IN NUMBER, p_itu_numerator_value IN NUMBER, p_itu_ean_code IN VARCHAR2);
  PROCEDURE SP_TMT_ITEM_UOMS_DELETE(p_itu_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_ITEMS_IMPORT_WIZARD(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_inserted_rows IN OUT VARCHAR2, p_rows_read IN OUT VARCHAR2);
  PROCEDURE SP_ITEM_EANS_IMPORT_WIZARD(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_inserted_rows IN OUT VARCHAR2, p_rows_read IN OUT VARCHAR2);
  PROCEDURE SP_ITEM_UOMS_IMPORT_WIZARD(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_inserted_rows IN OUT VARCHAR2, p_rows_read IN OUT VARCHAR2);
  PROCEDURE SP_ITEMLOCATIONS_IMPORT_WIZARD(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_inserted_rows IN OUT VARCHAR2, p_read_rows IN OUT VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_MNTCE_ITEMS AS
  PROCEDURE SP_TMT_EAN_STRUCTURE_CREATE(p_estr_owner_id IN NUMBER, p_estr_depot_id IN NUMBER, p_estr_ean_id IN NUMBER, p_estr_ean_length IN NUMBER, p_estr_description IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_estr_id IN OUT NUMBER) AS
  BEGIN
    INSERT INTO TMT_EAN_STRUCTURE (ESTR_OWNER_ID, ESTR_DEPOT_ID, ESTR_EAN_ID, ESTR_EAN_LENGTH, ESTR_DESCRIPTION, ESTR_CREATED_BY, ESTR_MODIFIED_BY)
    VALUES (p_estr_owner_id, p_estr_depot_id, p_estr_ean_id, p_estr_ean_length, p_estr_description, p_username, p_username);
    p_estr_id := LAST_INSERT_ID();
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TMT_EAN_STRUCTURE_UPDATE(p_estr_id IN NUMBER, p_estr_ean_id IN NUMBER, p_estr_ean_length IN NUMBER, p_estr_description IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_EAN_STRUCTURE SET ESTR_EAN_ID = p_estr_ean_id, ESTR_EAN_LENGTH = p_estr_ean_length, ESTR_DESCRIPTION = p_estr_description,
           ESTR_MODIFIED_BY = p_username, ESTR_MODIFIED_ON = SYSDATE, ESTR_VERSION = ESTR_VERSION + 1
     WHERE ESTR_ID = p_estr_id AND ESTR_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La estructura EAN no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_EAN_STRUCTURE_DELETE(p_estr_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_EAN_STRUCTURE SET ESTR_DELETED = 'Y', ESTR_MODIFIED_BY = p_username, ESTR_MODIFIED_ON = SYSDATE, ESTR_VERSION = ESTR_VERSION + 1
     WHERE ESTR_ID = p_estr_id AND ESTR_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La estructura EAN no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_ITEM_FIELDS_CREATE(p_ifl_owner_id IN NUMBER, p_ifl_itemtype_id IN NUMBER, p_ifl_mandatory IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_ifl_list_id IN NUMBER, p_ifl_default_value IN NUMBER) AS
    v_found NUMBER;
  BEGIN
    SELECT COUNT(*) INTO v_found FROM TMT_ITEM_FIELDS
     WHERE IFL_OWNER_ID = p_ifl_owner_id AND IFL_ITEMTYPE_ID = p_ifl_itemtype_id AND IFL_LIST_ID = p_ifl_list_id AND IFL_DELETED = 'N';
    IF v_found > 0 THEN
      p_msg := 'La lista ya es un campo de este tipo de material';
      RETURN;
    END IF;
    INSERT INTO TMT_ITEM_FIELDS (IFL_OWNER_ID, IFL_ITEMTYPE_ID, IFL_LIST_ID, IFL_MANDATORY, IFL_DEFAULT_VALUE, IFL_CREATED_BY, IFL_MODIFIED_BY)
    VALUES (p_ifl_owner_id, p_ifl_itemtype_id, p_ifl_list_id, p_ifl_mandatory, p_ifl_default_value, p_username, p_username);
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TMT_ITEM_FIELDS_DELETE(p_ifl_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_ITEM_FIELDS SET IFL_DELETED = 'Y', IFL_MODIFIED_BY = p_username, IFL_MODIFIED_ON = SYSDATE, IFL_VERSION = IFL_VERSION + 1
     WHERE IFL_ID = p_ifl_id AND IFL_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El campo no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_EAN_STRLINES_CREATE(p_strl_structure_id IN NUMBER, p_strl_object_id IN NUMBER, p_strl_expression IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    INSERT INTO TMT_EAN_STRUCTURE_LINES (STRL_STRUCTURE_ID, STRL_OBJECT_ID, STRL_EXPRESSION, STRL_CREATED_BY, STRL_MODIFIED_BY)
    VALUES (p_strl_structure_id, p_strl_object_id, p_strl_expression, p_username, p_username);
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TMT_EAN_STRLINES_UPDATE(p_strl_id IN NUMBER, p_strl_object_id IN NUMBER, p_strl_expression IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_EAN_STRUCTURE_LINES SET STRL_OBJECT_ID = p_strl_object_id, STRL_EXPRESSION = p_strl_expression,
           STRL_MODIFIED_BY = p_username, STRL_MODIFIED_ON = SYSDATE, STRL_VERSION = STRL_VERSION + 1
     WHERE STRL_ID = p_strl_id AND STRL_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La línea de la estructura EAN no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_EAN_STRLINES_DELETE(p_strl_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_EAN_STRUCTURE_LINES SET STRL_DELETED = 'Y', STRL_MODIFIED_BY = p_username, STRL_MODIFIED_ON = SYSDATE, STRL_VERSION = STRL_VERSION + 1
     WHERE STRL_ID = p_strl_id AND STRL_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La línea de la estructura EAN no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_ITEMS_CREATE(p_mai_owner_id IN NUMBER, p_mai_sku IN VARCHAR2, p_mai_description IN VARCHAR2, p_mai_itemtype_id IN NUMBER, p_mai_state IN VARCHAR2, p_mai_price IN NUMBER, p_mai_uom_handling_id IN NUMBER, p_mai_uom_inbound_id IN NUMBER, p_mai_uom_outbound_id IN NUMBER, p_mai_weighing IN VARCHAR2, p_mai_serial_number IN VARCHAR2, p_mai_lot IN VARCHAR2, p_mai_expiry_date IN VARCHAR2, p_mai_created_date IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_mai_id IN OUT NUMBER, p_mai_sku2 IN VARCHAR2, p_mai_slotting_classification IN VARCHAR2, p_mai_uom_packing_id IN NUMBER, p_mai_stock_min IN NUMBER, p_mai_stock_max IN NUMBER, p_mai_picking_min IN NUMBER, p_mai_picking_max IN NUMBER, p_mai_tolerance IN NUMBER, p_mai_qa_state_default IN NUMBER, p_mai_packaging IN NUMBER, p_mai_shelf_life IN NUMBER, p_mai_category_id IN NUMBER, p_mai_brand_id IN NUMBER, p_mai_provider_id IN NUMBER) AS
    v_found NUMBER;
  BEGIN
    SELECT COUNT(*) INTO v_found FROM TMT_ITEMS WHERE MAI_OWNER_ID = p_mai_owner_id AND MAI_SKU = p_mai_sku AND MAI_DELETED = 'N';
    IF v_found > 0 THEN
      p_msg := 'El SKU ya existe';
      RETURN;
    END IF;
    INSERT INTO TMT_ITEMS (MAI_OWNER_ID, MAI_SKU, MAI_SKU2, MAI_DESCRIPTION, MAI_ITEMTYPE_ID, MAI_STATE, MAI_SLOTTING_CLASSIFICATION, MAI_PRICE,
           MAI_UOM_HANDLING_ID, MAI_UOM_PACKING_ID, MAI_PACKAGING, MAI_UOM_INBOUND_ID, MAI_UOM_OUTBOUND_ID, MAI_WEIGHING, MAI_SERIAL_NUMBER, MAI_LOT,
           MAI_EXPIRY_DATE, MAI_CREATED_DATE, MAI_STOCK_MIN, MAI_STOCK_MAX, MAI_PICKING_MIN, MAI_PICKING_MAX, MAI_TOLERANCE, MAI_QA_STATE_DEFAULT,
           MAI_SHELF_LIFE, MAI_CATEGORY_ID, MAI_BRAND_ID, MAI_PROVIDER_ID, MAI_CREATED_BY, MAI_MODIFIED_BY)
    VALUES (p_mai_owner_id, p_mai_sku, p_mai_sku2, p_mai_description, p_mai_itemtype_id, p_mai_state, p_mai_slotting_classification, p_mai_price,
           p_mai_uom_handling_id, p_mai_uom_packing_id, p_mai_packaging, p_mai_uom_inbound_id, p_mai_uom_outbound_id, p_mai_weighing, p_mai_serial_number, p_mai_lot,
           p_mai_expiry_date, p_mai_created_date, p_mai_stock_min, p_mai_stock_max, p_mai_picking_min, p_mai_picking_max, p_mai_tolerance, p_mai_qa_state_default,
           p_mai_shelf_life, p_mai_category_id, p_mai_brand_id, p_mai_provider_id, p_username, p_username);
    p_mai_id := LAST_INSERT_ID();
    -- The item is handled in the units it was given: one row each, the packing unit holding the packaging.
    INSERT INTO TMT_ITEM_UOMS (ITU_ITEM_ID, ITU_UOM_ID, ITU_NUMERATOR_VALUE, ITU_DENOMINATOR_VALUE, ITU_EACH_VALUE, ITU_CREATED_BY, ITU_MODIFIED_BY)
    SELECT p_mai_id, u.UOM_ID, CASE WHEN u.UOM_ID = p_mai_uom_packing_id THEN NVL(p_mai_packaging, 1) ELSE 1 END, 1,
           CASE WHEN u.UOM_ID = p_mai_uom_packing_id THEN NVL(p_mai_packaging, 1) ELSE 1 END, p_username, p_username
      FROM TIN_UOMS u
     WHERE u.UOM_ID IN (p_mai_uom_handling_id, p_mai_uom_inbound_id, p_mai_uom_outbound_id, p_mai_uom_packing_id);
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TMT_ITEMS_UPDATE(p_mai_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_mai_itemtype_id IN NUMBER, p_mai_description IN VARCHAR2, p_mai_state IN VARCHAR2, p_mai_price IN NUMBER, p_mai_uom_handling_id IN NUMBER, p_mai_uom_inbound_id IN NUMBER, p_mai_uom_outbound_id IN NUMBER, p_mai_weighing IN VARCHAR2, p_mai_serial_number IN VARCHAR2, p_mai_lot IN VARCHAR2, p_mai_expiry_date IN VARCHAR2, p_mai_created_date IN VARCHAR2, p_mai_sku2 IN VARCHAR2, p_mai_slotting_classification IN VARCHAR2, p_mai_uom_packing_id IN NUMBER, p_mai_stock_min IN NUMBER, p_mai_stock_max IN NUMBER, p_mai_picking_min IN NUMBER, p_mai_picking_max IN NUMBER, p_mai_tolerance IN NUMBER, p_mai_qa_state_default IN NUMBER, p_mai_shelf_life IN NUMBER, p_mai_category_id IN NUMBER, p_mai_brand_id IN NUMBER, p_mai_provider_id IN NUMBER) AS
  BEGIN
    -- Each column the update changes is written down in the item's audit.
    INSERT INTO TMT_ITEM_AUDIT (IAU_ITEM_ID, IAU_COLUMN_NAME, IAU_OLD_VALUE, IAU_NEW_VALUE, IAU_CREATED_BY)
    SELECT p_mai_id, c.n, c.o, c.v, p_username FROM (
           SELECT 'MAI_SKU2' AS n, CAST(MAI_SKU2 AS CHAR) AS o, CAST(p_mai_sku2 AS CHAR) AS v FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_SKU2 <=> p_mai_sku2)
     UNION ALL SELECT 'MAI_DESCRIPTION', CAST(MAI_DESCRIPTION AS CHAR), CAST(p_mai_description AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_DESCRIPTION <=> p_mai_description)
     UNION ALL SELECT 'MAI_ITEMTYPE_ID', CAST(MAI_ITEMTYPE_ID AS CHAR), CAST(p_mai_itemtype_id AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_ITEMTYPE_ID <=> p_mai_itemtype_id)
     UNION ALL SELECT 'MAI_STATE', CAST(MAI_STATE AS CHAR), CAST(p_mai_state AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_STATE <=> p_mai_state)
     UNION ALL SELECT 'MAI_PRICE', CAST(MAI_PRICE AS CHAR), CAST(p_mai_price AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_PRICE <=> p_mai_price)
     UNION ALL SELECT 'MAI_UOM_HANDLING_ID', CAST(MAI_UOM_HANDLING_ID AS CHAR), CAST(p_mai_uom_handling_id AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_UOM_HANDLING_ID <=> p_mai_uom_handling_id)
     UNION ALL SELECT 'MAI_UOM_INBOUND_ID', CAST(MAI_UOM_INBOUND_ID AS CHAR), CAST(p_mai_uom_inbound_id AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_UOM_INBOUND_ID <=> p_mai_uom_inbound_id)
     UNION ALL SELECT 'MAI_UOM_OUTBOUND_ID', CAST(MAI_UOM_OUTBOUND_ID AS CHAR), CAST(p_mai_uom_outbound_id AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_UOM_OUTBOUND_ID <=> p_mai_uom_outbound_id)
     UNION ALL SELECT 'MAI_UOM_PACKING_ID', CAST(MAI_UOM_PACKING_ID AS CHAR), CAST(p_mai_uom_packing_id AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_UOM_PACKING_ID <=> p_mai_uom_packing_id)
     UNION ALL SELECT 'MAI_WEIGHING', CAST(MAI_WEIGHING AS CHAR), CAST(p_mai_weighing AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_WEIGHING <=> p_mai_weighing)
     UNION ALL SELECT 'MAI_SERIAL_NUMBER', CAST(MAI_SERIAL_NUMBER AS CHAR), CAST(p_mai_serial_number AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_SERIAL_NUMBER <=> p_mai_serial_number)
     UNION ALL SELECT 'MAI_LOT', CAST(MAI_LOT AS CHAR), CAST(p_mai_lot AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_LOT <=> p_mai_lot)
     UNION ALL SELECT 'MAI_EXPIRY_DATE', CAST(MAI_EXPIRY_DATE AS CHAR), CAST(p_mai_expiry_date AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_EXPIRY_DATE <=> p_mai_expiry_date)
     UNION ALL SELECT 'MAI_CREATED_DATE', CAST(MAI_CREATED_DATE AS CHAR), CAST(p_mai_created_date AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_CREATED_DATE <=> p_mai_created_date)
     UNION ALL SELECT 'MAI_SLOTTING_CLASSIFICATION', CAST(MAI_SLOTTING_CLASSIFICATION AS CHAR), CAST(p_mai_slotting_classification AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_SLOTTING_CLASSIFICATION <=> p_mai_slotting_classification)
     UNION ALL SELECT 'MAI_STOCK_MIN', CAST(MAI_STOCK_MIN AS CHAR), CAST(p_mai_stock_min AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_STOCK_MIN <=> p_mai_stock_min)
     UNION ALL SELECT 'MAI_STOCK_MAX', CAST(MAI_STOCK_MAX AS CHAR), CAST(p_mai_stock_max AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_STOCK_MAX <=> p_mai_stock_max)
     UNION ALL SELECT 'MAI_PICKING_MIN', CAST(MAI_PICKING_MIN AS CHAR), CAST(p_mai_picking_min AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_PICKING_MIN <=> p_mai_picking_min)
     UNION ALL SELECT 'MAI_PICKING_MAX', CAST(MAI_PICKING_MAX AS CHAR), CAST(p_mai_picking_max AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_PICKING_MAX <=> p_mai_picking_max)
     UNION ALL SELECT 'MAI_TOLERANCE', CAST(MAI_TOLERANCE AS CHAR), CAST(p_mai_tolerance AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_TOLERANCE <=> p_mai_tolerance)
     UNION ALL SELECT 'MAI_QA_STATE_DEFAULT', CAST(MAI_QA_STATE_DEFAULT AS CHAR), CAST(p_mai_qa_state_default AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_QA_STATE_DEFAULT <=> p_mai_qa_state_default)
     UNION ALL SELECT 'MAI_SHELF_LIFE', CAST(MAI_SHELF_LIFE AS CHAR), CAST(p_mai_shelf_life AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_SHELF_LIFE <=> p_mai_shelf_life)
     UNION ALL SELECT 'MAI_CATEGORY_ID', CAST(MAI_CATEGORY_ID AS CHAR), CAST(p_mai_category_id AS CHAR) FROM TMT_ITEMS WHERE MAI_ID = p_mai_id AND NOT (MAI_CATEGORY_ID <=> p_mai_category_id)) c;
    UPDATE TMT_ITEMS SET MAI_ITEMTYPE_ID = p_mai_itemtype_id, MAI_DESCRIPTION = p_mai_description, MAI_STATE = p_mai_state, MAI_PRICE = p_mai_price,
           MAI_UOM_HANDLING_ID = p_mai_uom_handling_id, MAI_UOM_INBOUND_ID = p_mai_uom_inbound_id, MAI_UOM_OUTBOUND_ID = p_mai_uom_outbound_id,
           MAI_WEIGHING = p_mai_weighing, MAI_SERIAL_NUMBER = p_mai_serial_number, MAI_LOT = p_mai_lot, MAI_EXPIRY_DATE = p_mai_expiry_date,
           MAI_CREATED_DATE = p_mai_created_date, MAI_SKU2 = p_mai_sku2, MAI_SLOTTING_CLASSIFICATION = p_mai_slotting_classification,
           MAI_UOM_PACKING_ID = p_mai_uom_packing_id, MAI_STOCK_MIN = p_mai_stock_min, MAI_STOCK_MAX = p_mai_stock_max, MAI_PICKING_MIN = p_mai_picking_min,
           MAI_PICKING_MAX = p_mai_picking_max, MAI_TOLERANCE = p_mai_tolerance, MAI_QA_STATE_DEFAULT = p_mai_qa_state_default,
           MAI_SHELF_LIFE = p_mai_shelf_life, MAI_CATEGORY_ID = p_mai_category_id, MAI_BRAND_ID = p_mai_brand_id, MAI_PROVIDER_ID = p_mai_provider_id,
           MAI_MODIFIED_BY = p_username, MAI_MODIFIED_ON = SYSDATE, MAI_VERSION = MAI_VERSION + 1
     WHERE MAI_ID = p_mai_id AND MAI_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El material no existe' ELSE 'EXIT_SUCCESS' END;
  END;
  PROCEDURE SP_TMT_ITEM_EANS_CREATE(p_ien_mai_id IN NUMBER, p_ien_ean_id IN NUMBER, p_ien_value IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_ien_id IN OUT NUMBER) AS
    v_found NUMBER;
  BEGIN
    SELECT COUNT(*) INTO v_found FROM TMT_ITEM_EANS e JOIN TMT_ITEMS m ON m.MAI_ID = e.IEN_MAI_ID
     WHERE m.MAI_OWNER_ID = (SELECT MAI_OWNER_ID FROM TMT_ITEMS WHERE MAI_ID = p_ien_mai_id) AND e.IEN_VALUE = p_ien_value AND e.IEN_DELETED = 'N';
    IF v_found > 0 THEN
      p_msg := 'El código ' || p_ien_value || ' ya existe';
      RETURN;
    END IF;
    INSERT INTO TMT_ITEM_EANS (IEN_MAI_ID, IEN_EAN_ID, IEN_VALUE, IEN_CREATED_BY, IEN_MODIFIED_BY) VALUES (p_ien_mai_id, p_ien_ean_id, p_ien_value, p_username, p_username);
    p_ien_id := LAST_INSERT_ID();
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TMT_ITEM_EANS_DELETE(p_ien_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_ITEM_EANS SET IEN_DELETED = 'Y', IEN_MODIFIED_BY = p_username, IEN_MODIFIED_ON = SYSDATE, IEN_VERSION = IEN_VERSION + 1
     WHERE IEN_ID = p_ien_id AND IEN_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El código no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_ITEM_UOMS_CREATE(p_itu_item_id IN NUMBER, p_itu_uom_id IN NUMBER, p_itu_each_value IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_itu_id IN OUT NUMBER, p_itu_length_value IN NUMBER, p_itu_width_value IN NUMBER, p_itu_height_value IN NUMBER, p_itu_volume_value IN NUMBER, p_itu_weight_value IN NUMBER, p_itu_units_pallet_value IN NUMBER, p_itu_denominator_value IN NUMBER, p_itu_numerator_value IN NUMBER, p_itu_ean_code IN VARCHAR2) AS
    v_found NUMBER;
  BEGIN
    SELECT COUNT(*) INTO v_found FROM TMT_ITEM_UOMS WHERE ITU_ITEM_ID = p_itu_item_id AND ITU_UOM_ID = p_itu_uom_id AND ITU_DELETED = 'N';
    IF v_found > 0 THEN
      p_msg := 'El material ya tiene esta unidad de medida';
      RETURN;
    END IF;
    INSERT INTO TMT_ITEM_UOMS (ITU_ITEM_ID, ITU_UOM_ID, ITU_NUMERATOR_VALUE, ITU_DENOMINATOR_VALUE, ITU_EACH_VALUE, ITU_LENGTH_VALUE, ITU_WIDTH_VALUE, ITU_HEIGHT_VALUE,
           ITU_VOLUME_VALUE, ITU_WEIGHT_VALUE, ITU_UNITS_PALLET_VALUE, ITU_EAN_CODE, ITU_CREATED_BY, ITU_MODIFIED_BY)
    VALUES (p_itu_item_id, p_itu_uom_id, NVL(p_itu_numerator_value, 1), NVL(p_itu_denominator_value, 1), p_itu_each_value, p_itu_length_value, p_itu_width_value, p_itu_height_value,
           p_itu_volume_value, p_itu_weight_value, p_itu_units_pallet_value, p_itu_ean_code, p_username, p_username);
    p_itu_id := LAST_INSERT_ID();
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TMT_ITEM_UOMS_UPDATE(p_itu_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_itu_uom_id IN NUMBER, p_itu_each_value IN NUMBER, p_itu_length_value IN NUMBER, p_itu_width_value IN NUMBER, p_itu_height_value IN NUMBER, p_itu_volume_value IN NUMBER, p_itu_weight_value IN NUMBER, p_itu_units_pallet_value IN NUMBER, p_itu_denominator_value IN NUMBER, p_itu_numerator_value IN NUMBER, p_itu_ean_code IN VARCHAR2) AS
  BEGIN
    UPDATE TMT_ITEM_UOMS SET ITU_UOM_ID = p_itu_uom_id, ITU_EACH_VALUE = p_itu_each_value, ITU_LENGTH_VALUE = p_itu_length_value, ITU_WIDTH_VALUE = p_itu_width_value,
           ITU_HEIGHT_VALUE = p_itu_height_value, ITU_VOLUME_VALUE = p_itu_volume_value, ITU_WEIGHT_VALUE = p_itu_weight_value, ITU_UNITS_PALLET_VALUE = p_itu_units_pallet_value,
           ITU_DENOMINATOR_VALUE = NVL(p_itu_denominator_value, 1), ITU_NUMERATOR_VALUE = NVL(p_itu_numerator_value, 1), ITU_EAN_CODE = p_itu_ean_code,
           ITU_MODIFIED_BY = p_username, ITU_MODIFIED_ON = SYSDATE, ITU_VERSION = ITU_VERSION + 1
     WHERE ITU_ID = p_itu_id AND ITU_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La unidad de medida del material no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_ITEM_UOMS_DELETE(p_itu_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_ITEM_UOMS SET ITU_DELETED = 'Y', ITU_MODIFIED_BY = p_username, ITU_MODIFIED_ON = SYSDATE, ITU_VERSION = ITU_VERSION + 1
     WHERE ITU_ID = p_itu_id AND ITU_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La unidad de medida del material no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  -- The import wizards' procedures take the lines that SQL*Loader put in the loader table for a process,
  -- save each line that is right, and log (TMT_ITEMS_LOADER_LOG) why each other line was left out;
  -- p_rows_read is how many lines the process has, p_inserted_rows how many were saved.
  PROCEDURE SP_LOADER_LOG(p_process_id IN NUMBER, p_line IN NUMBER, p_error IN VARCHAR2, p_username IN VARCHAR2) AS
  BEGIN
    INSERT INTO TMT_ITEMS_LOADER_LOG (ILDRG_PROCESS_ID, ILDRG_LINE, ILDRG_ERROR_MESSAGE, ILDRG_CREATED_BY) VALUES (p_process_id, p_line, p_error, p_username);
  END;

  PROCEDURE SP_ITEMS_IMPORT_WIZARD(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_inserted_rows IN OUT VARCHAR2, p_rows_read IN OUT VARCHAR2) AS
    v_read NUMBER := 0;
    v_inserted NUMBER := 0;
    v_type NUMBER;
    v_uom NUMBER;
    v_found NUMBER;
    v_err VARCHAR2(500);
  BEGIN
    FOR r IN (SELECT * FROM TMT_ITEMS_LOADER WHERE ILDR_PROCESS_ID = p_process_id ORDER BY ILDR_LINE) LOOP
      v_read := v_read + 1;
      v_err := NULL;
      SELECT MAX(ITT_ID) INTO v_type FROM TMT_ITEM_TYPES WHERE ITT_OWNER_ID = r.ILDR_OWNER_ID AND ITT_CODE = r.ILDR_ITEMTYPE_CODE AND ITT_DELETED = 'N';
      SELECT MAX(UOM_ID) INTO v_uom FROM TIN_UOMS WHERE UOM_OWNER_ID = r.ILDR_OWNER_ID AND UOM_CODE = r.ILDR_UOM_CODE AND UOM_DELETED = 'N';
      SELECT COUNT(*) INTO v_found FROM TMT_ITEMS WHERE MAI_OWNER_ID = r.ILDR_OWNER_ID AND MAI_SKU = r.ILDR_SKU AND MAI_DELETED = 'N';
      IF r.ILDR_SKU IS NULL OR r.ILDR_DESCRIPTION IS NULL THEN
        v_err := 'El SKU y la descripción son obligatorios';
      ELSIF v_found > 0 THEN
        v_err := 'El SKU ' || r.ILDR_SKU || ' ya existe';
      ELSIF v_type IS NULL THEN
        v_err := 'El tipo de material ' || r.ILDR_ITEMTYPE_CODE || ' no existe';
      ELSIF v_uom IS NULL THEN
        v_err := 'La unidad de medida ' || r.ILDR_UOM_CODE || ' no existe';
      ELSIF NVL(r.ILDR_STATE, 'A') NOT IN ('A', 'I') THEN
        v_err := 'El estado debe ser A o I';
      ELSIF NOT (NVL(r.ILDR_PRICE, '0') REGEXP '^[0-9]+([.][0-9]+)?$') THEN
        v_err := 'El precio ' || r.ILDR_PRICE || ' no es un número';
      ELSIF NVL(r.ILDR_LOT, 'N') NOT IN ('Y', 'N') OR NVL(r.ILDR_SERIAL, 'N') NOT IN ('Y', 'N') OR NVL(r.ILDR_EXPIRY_DATE, 'N') NOT IN ('Y', 'N') THEN
        v_err := 'Lote, serial y fecha de vencimiento deben ser Y o N';
      END IF;
      IF v_err IS NULL THEN
        INSERT INTO TMT_ITEMS (MAI_OWNER_ID, MAI_SKU, MAI_SKU2, MAI_DESCRIPTION, MAI_ITEMTYPE_ID, MAI_STATE, MAI_PRICE, MAI_UOM_HANDLING_ID, MAI_UOM_INBOUND_ID,
               MAI_UOM_OUTBOUND_ID, MAI_LOT, MAI_SERIAL_NUMBER, MAI_EXPIRY_DATE, MAI_QA_STATE_DEFAULT, MAI_CREATED_BY, MAI_MODIFIED_BY)
        VALUES (r.ILDR_OWNER_ID, r.ILDR_SKU, r.ILDR_SKU2, r.ILDR_DESCRIPTION, v_type, NVL(r.ILDR_STATE, 'A'), NVL(r.ILDR_PRICE, 0), v_uom, v_uom,
               v_uom, NVL(r.ILDR_LOT, 'N'), NVL(r.ILDR_SERIAL, 'N'), NVL(r.ILDR_EXPIRY_DATE, 'N'),
               (SELECT MIN(QST_ID) FROM TMT_QA_STATES WHERE QST_OWNER_ID = r.ILDR_OWNER_ID AND QST_ENABLED = 'Y' AND QST_DELETED = 'N'), p_username, p_username);
        INSERT INTO TMT_ITEM_UOMS (ITU_ITEM_ID, ITU_UOM_ID, ITU_EACH_VALUE, ITU_CREATED_BY, ITU_MODIFIED_BY) VALUES (LAST_INSERT_ID(), v_uom, 1, p_username, p_username);
        v_inserted := v_inserted + 1;
      ELSE
        SP_LOADER_LOG(p_process_id, r.ILDR_LINE, v_err, p_username);
      END IF;
    END LOOP;
    p_rows_read := v_read;
    p_inserted_rows := v_inserted;
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_ITEM_EANS_IMPORT_WIZARD(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_inserted_rows IN OUT VARCHAR2, p_rows_read IN OUT VARCHAR2) AS
    v_read NUMBER := 0;
    v_inserted NUMBER := 0;
    v_item NUMBER;
    v_ean NUMBER;
    v_found NUMBER;
    v_err VARCHAR2(500);
  BEGIN
    FOR r IN (SELECT * FROM TMT_ITEM_EANS_LOADER WHERE IELDR_PROCESS_ID = p_process_id ORDER BY IELDR_LINE) LOOP
      v_read := v_read + 1;
      v_err := NULL;
      SELECT MAX(MAI_ID) INTO v_item FROM TMT_ITEMS WHERE MAI_OWNER_ID = r.IELDR_OWNER_ID AND MAI_SKU = r.IELDR_SKU AND MAI_DELETED = 'N';
      SELECT MAX(EAN_ID) INTO v_ean FROM TMT_EANS WHERE EAN_CODE = r.IELDR_EAN_CODE AND EAN_DELETED = 'N';
      SELECT COUNT(*) INTO v_found FROM TMT_ITEM_EANS e JOIN TMT_ITEMS m ON m.MAI_ID = e.IEN_MAI_ID
       WHERE m.MAI_OWNER_ID = r.IELDR_OWNER_ID AND e.IEN_VALUE = r.IELDR_VALUE AND e.IEN_DELETED = 'N';
      IF v_item IS NULL THEN
        v_err := 'El SKU ' || r.IELDR_SKU || ' no existe';
      ELSIF v_ean IS NULL THEN
        v_err := 'El tipo de código ' || r.IELDR_EAN_CODE || ' no existe';
      ELSIF r.IELDR_VALUE IS NULL THEN
        v_err := 'El código es obligatorio';
      ELSIF v_found > 0 THEN
        v_err := 'El código ' || r.IELDR_VALUE || ' ya existe';
      END IF;
      IF v_err IS NULL THEN
        INSERT INTO TMT_ITEM_EANS (IEN_MAI_ID, IEN_EAN_ID, IEN_VALUE, IEN_CREATED_BY, IEN_MODIFIED_BY) VALUES (v_item, v_ean, r.IELDR_VALUE, p_username, p_username);
        v_inserted := v_inserted + 1;
      ELSE
        SP_LOADER_LOG(p_process_id, r.IELDR_LINE, v_err, p_username);
      END IF;
    END LOOP;
    p_rows_read := v_read;
    p_inserted_rows := v_inserted;
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_ITEM_UOMS_IMPORT_WIZARD(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_inserted_rows IN OUT VARCHAR2, p_rows_read IN OUT VARCHAR2) AS
    v_read NUMBER := 0;
    v_inserted NUMBER := 0;
    v_item NUMBER;
    v_uom NUMBER;
    v_found NUMBER;
    v_err VARCHAR2(500);
  BEGIN
    FOR r IN (SELECT * FROM TMT_ITEM_UOMS_LOADER WHERE IULDR_PROCESS_ID = p_process_id ORDER BY IULDR_LINE) LOOP
      v_read := v_read + 1;
      v_err := NULL;
      SELECT MAX(MAI_ID) INTO v_item FROM TMT_ITEMS WHERE MAI_OWNER_ID = r.IULDR_OWNER_ID AND MAI_SKU = r.IULDR_SKU AND MAI_DELETED = 'N';
      SELECT MAX(UOM_ID) INTO v_uom FROM TIN_UOMS WHERE UOM_OWNER_ID = r.IULDR_OWNER_ID AND UOM_CODE = r.IULDR_UOM_CODE AND UOM_DELETED = 'N';
      SELECT COUNT(*) INTO v_found FROM TMT_ITEM_UOMS WHERE ITU_ITEM_ID = v_item AND ITU_UOM_ID = v_uom AND ITU_DELETED = 'N';
      IF v_item IS NULL THEN
        v_err := 'El SKU ' || r.IULDR_SKU || ' no existe';
      ELSIF v_uom IS NULL THEN
        v_err := 'La unidad de medida ' || r.IULDR_UOM_CODE || ' no existe';
      ELSIF v_found > 0 THEN
        v_err := 'El material ya tiene la unidad de medida ' || r.IULDR_UOM_CODE;
      ELSIF NOT (CONCAT_WS('|', NVL(r.IULDR_NUMERATOR, '1'), NVL(r.IULDR_DENOMINATOR, '1'), NVL(r.IULDR_LENGTH, '0'), NVL(r.IULDR_WIDTH, '0'), NVL(r.IULDR_HEIGHT, '0'),
                 NVL(r.IULDR_WEIGHT, '0'), NVL(r.IULDR_VOLUME, '0'), NVL(r.IULDR_UNITS_PALLET, '0')) REGEXP '^[0-9]+([.][0-9]+)?([|][0-9]+([.][0-9]+)?){7}$')
            OR NVL(r.IULDR_DENOMINATOR, '1') REGEXP '^0+([.]0+)?$' THEN
        v_err := 'Las cantidades y medidas deben ser números (el denominador, mayor que cero)';
      END IF;
      IF v_err IS NULL THEN
        INSERT INTO TMT_ITEM_UOMS (ITU_ITEM_ID, ITU_UOM_ID, ITU_NUMERATOR_VALUE, ITU_DENOMINATOR_VALUE, ITU_EACH_VALUE, ITU_LENGTH_VALUE, ITU_WIDTH_VALUE, ITU_HEIGHT_VALUE,
               ITU_WEIGHT_VALUE, ITU_VOLUME_VALUE, ITU_UNITS_PALLET_VALUE, ITU_EAN_CODE, ITU_CREATED_BY, ITU_MODIFIED_BY)
        VALUES (v_item, v_uom, NVL(r.IULDR_NUMERATOR, 1), NVL(r.IULDR_DENOMINATOR, 1), NVL(r.IULDR_NUMERATOR, 1) / NVL(r.IULDR_DENOMINATOR, 1), r.IULDR_LENGTH, r.IULDR_WIDTH,
               r.IULDR_HEIGHT, r.IULDR_WEIGHT, r.IULDR_VOLUME, r.IULDR_UNITS_PALLET, r.IULDR_EAN_CODE, p_username, p_username);
        v_inserted := v_inserted + 1;
      ELSE
        SP_LOADER_LOG(p_process_id, r.IULDR_LINE, v_err, p_username);
      END IF;
    END LOOP;
    p_rows_read := v_read;
    p_inserted_rows := v_inserted;
    p_msg := 'EXIT_SUCCESS';
  END;
  PROCEDURE SP_ITEMLOCATIONS_IMPORT_WIZARD(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_inserted_rows IN OUT VARCHAR2, p_read_rows IN OUT VARCHAR2) AS
    v_read NUMBER := 0;
    v_inserted NUMBER := 0;
    v_item NUMBER;
    v_location NUMBER;
    v_found NUMBER;
    v_err VARCHAR2(500);
  BEGIN
    FOR r IN (SELECT * FROM TMT_ITEM_LOCATIONS_LOADER WHERE ILLDR_PROCESS_ID = p_process_id ORDER BY ILLDR_LINE) LOOP
      v_read := v_read + 1;
      v_err := NULL;
      SELECT MAX(MAI_ID) INTO v_item FROM TMT_ITEMS WHERE MAI_OWNER_ID = r.ILLDR_OWNER_ID AND MAI_SKU = r.ILLDR_SKU AND MAI_DELETED = 'N';
      SELECT MAX(RCP_ID) INTO v_location FROM VLY_RACK_POSITIONS_VO1 WHERE SEC_DEPOT_ID = r.ILLDR_DEPOT_ID AND RCP_CODE = r.ILLDR_LOCATION AND RCP_DELETED = 'N';
      SELECT COUNT(*) INTO v_found FROM TIN_REPLENISH_LOCATIONS WHERE RPL_LOCATION_ID = v_location AND RPL_ITEM_ID = v_item AND RPL_DELETED = 'N';
      IF v_item IS NULL THEN
        v_err := 'El SKU ' || r.ILLDR_SKU || ' no existe';
      ELSIF v_location IS NULL THEN
        v_err := 'La ubicación ' || r.ILLDR_LOCATION || ' no existe';
      ELSIF v_found > 0 THEN
        v_err := 'El material ya se reabastece en la ubicación ' || r.ILLDR_LOCATION;
      ELSIF NOT (CONCAT_WS('|', NVL(r.ILLDR_STOCK_MIN, '0'), NVL(r.ILLDR_STOCK_MAX, '0')) REGEXP '^[0-9]+([.][0-9]+)?[|][0-9]+([.][0-9]+)?$') THEN
        v_err := 'El mínimo y el máximo deben ser números';
      ELSIF CAST(NVL(r.ILLDR_STOCK_MIN, '0') AS DECIMAL(18,4)) > CAST(NVL(r.ILLDR_STOCK_MAX, '0') AS DECIMAL(18,4)) THEN
        v_err := 'El mínimo no puede ser mayor que el máximo';
      END IF;
      IF v_err IS NULL THEN
        INSERT INTO TIN_REPLENISH_LOCATIONS (RPL_OWNER_ID, RPL_DEPOT_ID, RPL_LOCATION_ID, RPL_ITEM_ID, RPL_STOCK_MIN, RPL_STOCK_MAX, RPL_CREATED_BY, RPL_MODIFIED_BY)
        VALUES (r.ILLDR_OWNER_ID, r.ILLDR_DEPOT_ID, v_location, v_item, NVL(r.ILLDR_STOCK_MIN, 0), NVL(r.ILLDR_STOCK_MAX, 0), p_username, p_username);
        v_inserted := v_inserted + 1;
      ELSE
        SP_LOADER_LOG(p_process_id, r.ILLDR_LINE, v_err, p_username);
      END IF;
    END LOOP;
    p_read_rows := v_read;
    p_inserted_rows := v_inserted;
    p_msg := 'EXIT_SUCCESS';
  END;
END;
//
DELIMITER ;
