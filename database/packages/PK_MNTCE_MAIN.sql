SET sql_mode=ORACLE;
-- PK_MNTCE_MAIN: the customer categories (TMT_CUSTOMERS_CATEGORIES) through ContextMaintenance (004).
-- Each procedure answers p_msg 'OK', or why it did nothing (a code already in use, a category not found).
DELIMITER //
CREATE OR REPLACE PACKAGE PK_MNTCE_MAIN AS
  PROCEDURE SP_TMT_CUSTOMERS_CAT_CREATE(p_code IN VARCHAR2, p_name IN VARCHAR2, p_description IN VARCHAR2,
                                        p_username IN VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_TMT_CUSTOMERS_CAT_DELETED(p_id IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2);
  PROCEDURE SP_TMT_CUSTOMERS_CAT_UPDATE(p_id IN NUMBER, p_code IN VARCHAR2, p_name IN VARCHAR2,
                                        p_description IN VARCHAR2, p_username IN VARCHAR2, p_msg OUT VARCHAR2);
  -- 006 SWMAINTENANCE (MaintenanceContext): each answers p_msg 'EXIT_SUCCESS', or why it did nothing.
  PROCEDURE SP_TMT_RATING_TYPE_CREATE(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_name IN VARCHAR2, p_description IN VARCHAR2,
                                      p_color_argb IN VARCHAR2, p_color_name IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_RATING_TYPE_UPDATE(p_rtyp_id IN NUMBER, p_name IN VARCHAR2, p_description IN VARCHAR2,
                                      p_color_argb IN VARCHAR2, p_color_name IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_RATING_TYPE_DELETE(p_rtyp_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_RATING_TASK_CREATE(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_task_type_id IN NUMBER, p_rating_type_id IN NUMBER, p_date_from IN DATE, p_date_to IN DATE, p_each_qty IN NUMBER, p_min_value IN NUMBER, p_min_value_score IN NUMBER, p_max_value IN NUMBER, p_max_value_score IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_RATING_TASK_UPDATE(p_rtsk_id IN NUMBER, p_task_type_id IN NUMBER, p_rating_type_id IN NUMBER, p_date_from IN DATE, p_date_to IN DATE, p_each_qty IN NUMBER, p_min_value IN NUMBER, p_min_value_score IN NUMBER, p_max_value IN NUMBER, p_max_value_score IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_RATING_TASK_DELETE(p_rtsk_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_RATING_DEPOTS_CREATE(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_rating_type_id IN NUMBER, p_date_from IN DATE, p_date_to IN DATE, p_min_value_score IN NUMBER, p_max_value_score IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_RATING_DEPOTS_UPDATE(p_rdpt_id IN NUMBER, p_rating_type_id IN NUMBER, p_date_from IN DATE, p_date_to IN DATE, p_min_value_score IN NUMBER, p_max_value_score IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_RATING_DEPOTS_DELETE(p_rdpt_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_INBOUND_WORKS_CREATE(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_name IN VARCHAR2, p_description IN VARCHAR2, p_code IN VARCHAR2, p_enable IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_INBOUND_WORKS_UPDATE(p_id IN NUMBER, p_name IN VARCHAR2, p_description IN VARCHAR2, p_code IN VARCHAR2, p_enable IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_INBOUND_WORKS_DELETE(p_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_BRANDS_CREATE(p_brd_owner_id IN NUMBER, p_brd_code IN VARCHAR2, p_brd_name IN VARCHAR2, p_brd_description IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_BRANDS_UPDATE(p_brd_id IN NUMBER, p_brd_code IN VARCHAR2, p_brd_name IN VARCHAR2, p_brd_description IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_BRANDS_DELETE(p_brd_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_EXPN_MARGIN_ITEM_TYP_CREATE(p_ownerid IN NUMBER, p_depotid IN NUMBER, p_itemtype IN NUMBER, p_marginvalue IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_EXPN_MARGIN_ITEM_TYP_UPDATE(p_id IN NUMBER, p_itemtype IN NUMBER, p_marginvalue IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_EXPN_MARGIN_ITEM_TYP_DELETE(p_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_EXPN_MARGIN_ITEM_CREATE(p_emit_owner_id IN NUMBER, p_emit_depot_id IN NUMBER, p_emit_item_id IN NUMBER, p_emit_margin_value IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_EXPN_MARGIN_ITEM_UPDATE(p_emit_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_emit_owner_id IN NUMBER, p_emit_depot_id IN NUMBER, p_emit_item_id IN NUMBER, p_emit_margin_value IN NUMBER);
  PROCEDURE SP_TMT_EXPN_MARGIN_ITEM_DELETE(p_emit_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_EXPN_MARGIN_CST_CREATE(p_emcs_owner_id IN NUMBER, p_emcs_depot_id IN NUMBER, p_emcs_customer_id IN NUMBER, p_emcs_margin_value IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_EXPN_MARGIN_CST_UPDATE(p_emcs_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_emcs_owner_id IN NUMBER, p_emcs_depot_id IN NUMBER, p_emcs_customer_id IN NUMBER, p_emcs_margin_value IN NUMBER);
  PROCEDURE SP_TMT_EXPN_MARGIN_CST_DELETE(p_emcs_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_EXP_MRG_CST_ITM_CREATE(p_emci_owner_id IN NUMBER, p_emci_depot_id IN NUMBER, p_emci_customer_id IN NUMBER, p_emci_item_id IN NUMBER, p_emci_margin_value IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_EXP_MRG_CST_ITM_UPDATE(p_emit_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_emci_owner_id IN NUMBER, p_emci_depot_id IN NUMBER, p_emci_customer_id IN NUMBER, p_emci_item_id IN NUMBER, p_emci_margin_value IN NUMBER);
  PROCEDURE SP_TMT_EXP_MRG_CST_ITM_DELETE(p_emci_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_MENU_ITEMS_CREATE(p_name IN VARCHAR2, p_assembly IN VARCHAR2, p_object_name IN VARCHAR2, p_object_type IN VARCHAR2, p_root_id IN NUMBER, p_type_id IN NUMBER, p_sequence IN NUMBER, p_instances IN NUMBER, p_showdialog IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_MENU_ITEMS_UPDATE(p_id IN NUMBER, p_name IN VARCHAR2, p_assembly IN VARCHAR2, p_object_name IN VARCHAR2, p_object_type IN VARCHAR2, p_root_id IN NUMBER, p_type_id IN NUMBER, p_sequence IN NUMBER, p_instances IN NUMBER, p_showdialog IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_MENU_ITEMS_DELETED(p_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_QUALITY_STATES_CREATE(p_qst_qa_type_code IN VARCHAR2, p_qst_code IN VARCHAR2, p_qst_name IN VARCHAR2, p_qst_owner_id IN NUMBER, p_qst_depot_id IN NUMBER, p_qst_enabled IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_QUALITY_STATES_UPDATE(p_qst_id IN NUMBER, p_qst_qa_type_code IN VARCHAR2, p_qst_code IN VARCHAR2, p_qst_name IN VARCHAR2, p_qst_enabled IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TMT_QUALITY_STATES_DELETE(p_qst_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TOB_STRATEGIES_CREATE(p_name IN VARCHAR2, p_description IN VARCHAR2, p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_state IN VARCHAR2, p_default IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_str_id IN OUT VARCHAR2);
  PROCEDURE SP_TOB_STRATEGIES_UPDATE(p_id IN NUMBER, p_name IN VARCHAR2, p_description IN VARCHAR2, p_state IN VARCHAR2, p_default IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TOB_STRATEGIES_DELETED(p_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TOB_STRATEGY_LINES_UPDATE(p_id IN NUMBER, p_strategy IN NUMBER, p_lines IN NUMBER, p_date_from IN DATE, p_date_to IN DATE, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_TOB_STRATEGY_LINES_DELETED(p_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_PROCESSORDER_TYPE_CREATE(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_name IN VARCHAR2, p_description IN VARCHAR2, p_split IN VARCHAR2, p_packing IN VARCHAR2, p_stage_allocation IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_PROCESSORDER_TYPE_UPDATE(p_id IN NUMBER, p_name IN VARCHAR2, p_description IN VARCHAR2, p_split IN VARCHAR2, p_packing IN VARCHAR2, p_stage_allocation IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_PROCESSORDER_TYPE_DELETED(p_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_ITEM_CATEGORIES_CREATE(p_ownerid IN NUMBER, p_depotid IN NUMBER, p_code IN VARCHAR2, p_name IN VARCHAR2, p_description IN VARCHAR2, p_root_id IN NUMBER, p_rsni IN VARCHAR2, p_item_lot IN VARCHAR2, p_item_serial IN VARCHAR2, p_item_created_date IN VARCHAR2, p_item_expiry_date IN VARCHAR2, p_item_weighing IN VARCHAR2, p_item_outbound_serial IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_ITEM_CATEGORIES_UPDATE(p_id IN NUMBER, p_code IN VARCHAR2, p_name IN VARCHAR2, p_description IN VARCHAR2, p_root_id IN NUMBER, p_rsni IN VARCHAR2, p_item_lot IN VARCHAR2, p_item_serial IN VARCHAR2, p_item_created_date IN VARCHAR2, p_item_expiry_date IN VARCHAR2, p_item_weighing IN VARCHAR2, p_item_outbound_serial IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  PROCEDURE SP_ITEM_CATEGORIES_DELETED(p_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2);
  -- The import wizards' procedures, as PK_MNTCE_ITEMS's: each right line of the process is saved, each other line logged (TMT_ITEMS_LOADER_LOG) with why.
  PROCEDURE SP_MARGIN_ITEMS_IMPORT_WIZARD(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_inserted_rows IN OUT VARCHAR2, p_read_rows IN OUT VARCHAR2);
  PROCEDURE SP_INBOUNDWORKS_IMPORT_WIZARD(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_inserted_rows IN OUT VARCHAR2, p_read_rows IN OUT VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_MNTCE_MAIN AS
  PROCEDURE SP_TMT_CUSTOMERS_CAT_CREATE(p_code IN VARCHAR2, p_name IN VARCHAR2, p_description IN VARCHAR2,
                                        p_username IN VARCHAR2, p_msg OUT VARCHAR2) AS
    v_found NUMBER;
  BEGIN
    SELECT COUNT(*) INTO v_found FROM TMT_CUSTOMERS_CATEGORIES WHERE UPPER(CSTC_CODE) = UPPER(p_code) AND CSTC_DELETED = 'N';
    IF v_found > 0 THEN
      p_msg := 'El código de categoría ya existe';
      RETURN;
    END IF;
    INSERT INTO TMT_CUSTOMERS_CATEGORIES (CSTC_ID, CSTC_CODE, CSTC_NAME, CSTC_DESCRIPTION, CSTC_CREATED_BY, CSTC_MODIFIED_BY)
    VALUES (TMT_CUSTOMERS_CATEGORIES_SEQ.NEXTVAL, p_code, p_name, p_description, p_username, p_username);
    p_msg := 'OK';
  END;

  PROCEDURE SP_TMT_CUSTOMERS_CAT_DELETED(p_id IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_CUSTOMERS_CATEGORIES SET CSTC_DELETED = 'Y', CSTC_MODIFIED_BY = p_username, CSTC_MODIFIED_ON = SYSDATE,
           CSTC_VERSION = CSTC_VERSION + 1
     WHERE CSTC_ID = p_id AND CSTC_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La categoría no existe' ELSE 'OK' END;
  END;

  PROCEDURE SP_TMT_CUSTOMERS_CAT_UPDATE(p_id IN NUMBER, p_code IN VARCHAR2, p_name IN VARCHAR2,
                                        p_description IN VARCHAR2, p_username IN VARCHAR2, p_msg OUT VARCHAR2) AS
    v_found NUMBER;
  BEGIN
    SELECT COUNT(*) INTO v_found FROM TMT_CUSTOMERS_CATEGORIES
     WHERE UPPER(CSTC_CODE) = UPPER(p_code) AND CSTC_ID <> p_id AND CSTC_DELETED = 'N';
    IF v_found > 0 THEN
      p_msg := 'El código de categoría ya existe';
      RETURN;
    END IF;
    UPDATE TMT_CUSTOMERS_CATEGORIES SET CSTC_CODE = p_code, CSTC_NAME = p_name, CSTC_DESCRIPTION = p_description,
           CSTC_MODIFIED_BY = p_username, CSTC_MODIFIED_ON = SYSDATE, CSTC_VERSION = CSTC_VERSION + 1
     WHERE CSTC_ID = p_id AND CSTC_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La categoría no existe' ELSE 'OK' END;
  END;
  -- 006 SWMAINTENANCE (MaintenanceContext)
  PROCEDURE SP_TMT_RATING_TYPE_CREATE(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_name IN VARCHAR2, p_description IN VARCHAR2,
                                      p_color_argb IN VARCHAR2, p_color_name IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    INSERT INTO TMT_RATING_TYPES (RTYP_OWNER_ID, RTYP_DEPOT_ID, RTYP_NAME, RTYP_DESCRIPTION, RTYP_COLOR_ARGB, RTYP_COLOR_NAME,
                                  RTYP_CREATED_BY, RTYP_MODIFIED_BY)
    VALUES (p_owner_id, p_depot_id, p_name, p_description, p_color_argb, p_color_name, p_username, p_username);
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TMT_RATING_TYPE_UPDATE(p_rtyp_id IN NUMBER, p_name IN VARCHAR2, p_description IN VARCHAR2,
                                      p_color_argb IN VARCHAR2, p_color_name IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_RATING_TYPES SET RTYP_NAME = p_name, RTYP_DESCRIPTION = p_description, RTYP_COLOR_ARGB = p_color_argb,
           RTYP_COLOR_NAME = p_color_name, RTYP_MODIFIED_BY = p_username, RTYP_MODIFIED_ON = SYSDATE, RTYP_VERSION = RTYP_VERSION + 1
     WHERE RTYP_ID = p_rtyp_id AND RTYP_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El tipo de calificación no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_RATING_TYPE_DELETE(p_rtyp_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_RATING_TYPES SET RTYP_DELETED = 'Y', RTYP_MODIFIED_BY = p_username, RTYP_MODIFIED_ON = SYSDATE,
           RTYP_VERSION = RTYP_VERSION + 1
     WHERE RTYP_ID = p_rtyp_id AND RTYP_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El tipo de calificación no existe' ELSE 'EXIT_SUCCESS' END;
  END;
  PROCEDURE SP_TMT_RATING_TASK_CREATE(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_task_type_id IN NUMBER, p_rating_type_id IN NUMBER, p_date_from IN DATE, p_date_to IN DATE, p_each_qty IN NUMBER, p_min_value IN NUMBER, p_min_value_score IN NUMBER, p_max_value IN NUMBER, p_max_value_score IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    INSERT INTO TMT_RATING_TASKS (RTSK_OWNER_ID, RTSK_DEPOT_ID, RTSK_TASK_TYPE_ID, RTSK_RATING_TYPE_ID, RTSK_DATE_FROM, RTSK_DATE_TO, RTSK_EACH_QTY, RTSK_MIN_VALUE, RTSK_MIN_VALUE_SCORE, RTSK_MAX_VALUE, RTSK_MAX_VALUE_SCORE, RTSK_CREATED_BY, RTSK_MODIFIED_BY)
    VALUES (p_owner_id, p_depot_id, p_task_type_id, p_rating_type_id, p_date_from, p_date_to, p_each_qty, p_min_value, p_min_value_score, p_max_value, p_max_value_score, p_username, p_username);
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TMT_RATING_TASK_UPDATE(p_rtsk_id IN NUMBER, p_task_type_id IN NUMBER, p_rating_type_id IN NUMBER, p_date_from IN DATE, p_date_to IN DATE, p_each_qty IN NUMBER, p_min_value IN NUMBER, p_min_value_score IN NUMBER, p_max_value IN NUMBER, p_max_value_score IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_RATING_TASKS SET RTSK_TASK_TYPE_ID = p_task_type_id, RTSK_RATING_TYPE_ID = p_rating_type_id, RTSK_DATE_FROM = p_date_from, RTSK_DATE_TO = p_date_to, RTSK_EACH_QTY = p_each_qty, RTSK_MIN_VALUE = p_min_value, RTSK_MIN_VALUE_SCORE = p_min_value_score, RTSK_MAX_VALUE = p_max_value, RTSK_MAX_VALUE_SCORE = p_max_value_score, RTSK_MODIFIED_BY = p_username, RTSK_MODIFIED_ON = SYSDATE, RTSK_VERSION = RTSK_VERSION + 1
     WHERE RTSK_ID = p_rtsk_id AND RTSK_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La calificación no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_RATING_TASK_DELETE(p_rtsk_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_RATING_TASKS SET RTSK_DELETED = 'Y', RTSK_MODIFIED_BY = p_username, RTSK_MODIFIED_ON = SYSDATE, RTSK_VERSION = RTSK_VERSION + 1
     WHERE RTSK_ID = p_rtsk_id AND RTSK_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La calificación no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_RATING_DEPOTS_CREATE(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_rating_type_id IN NUMBER, p_date_from IN DATE, p_date_to IN DATE, p_min_value_score IN NUMBER, p_max_value_score IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    INSERT INTO TMT_RATING_DEPOTS (RDPT_OWNER_ID, RDPT_DEPOT_ID, RDPT_RATING_TYPE_ID, RDPT_DATE_FROM, RDPT_DATE_TO, RDPT_MIN_VALUE_SCORE, RDPT_MAX_VALUE_SCORE, RDPT_CREATED_BY, RDPT_MODIFIED_BY)
    VALUES (p_owner_id, p_depot_id, p_rating_type_id, p_date_from, p_date_to, p_min_value_score, p_max_value_score, p_username, p_username);
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TMT_RATING_DEPOTS_UPDATE(p_rdpt_id IN NUMBER, p_rating_type_id IN NUMBER, p_date_from IN DATE, p_date_to IN DATE, p_min_value_score IN NUMBER, p_max_value_score IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_RATING_DEPOTS SET RDPT_RATING_TYPE_ID = p_rating_type_id, RDPT_DATE_FROM = p_date_from, RDPT_DATE_TO = p_date_to, RDPT_MIN_VALUE_SCORE = p_min_value_score, RDPT_MAX_VALUE_SCORE = p_max_value_score, RDPT_MODIFIED_BY = p_username, RDPT_MODIFIED_ON = SYSDATE, RDPT_VERSION = RDPT_VERSION + 1
     WHERE RDPT_ID = p_rdpt_id AND RDPT_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La calificación no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_RATING_DEPOTS_DELETE(p_rdpt_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_RATING_DEPOTS SET RDPT_DELETED = 'Y', RDPT_MODIFIED_BY = p_username, RDPT_MODIFIED_ON = SYSDATE, RDPT_VERSION = RDPT_VERSION + 1
     WHERE RDPT_ID = p_rdpt_id AND RDPT_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La calificación no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_INBOUND_WORKS_CREATE(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_name IN VARCHAR2, p_description IN VARCHAR2, p_code IN VARCHAR2, p_enable IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    INSERT INTO TMT_INBOUND_WORKS (IWK_OWNER_ID, IWK_DEPOT_ID, IWK_NAME, IWK_DESCRIPTION, IWK_CODE, IWK_ENABLED, IWK_CREATED_BY, IWK_MODIFIED_BY)
    VALUES (p_owner_id, p_depot_id, p_name, p_description, p_code, p_enable, p_username, p_username);
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TMT_INBOUND_WORKS_UPDATE(p_id IN NUMBER, p_name IN VARCHAR2, p_description IN VARCHAR2, p_code IN VARCHAR2, p_enable IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_INBOUND_WORKS SET IWK_NAME = p_name, IWK_DESCRIPTION = p_description, IWK_CODE = p_code, IWK_ENABLED = p_enable, IWK_MODIFIED_BY = p_username, IWK_MODIFIED_ON = SYSDATE, IWK_VERSION = IWK_VERSION + 1
     WHERE IWK_ID = p_id AND IWK_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La labor no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_INBOUND_WORKS_DELETE(p_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_INBOUND_WORKS SET IWK_DELETED = 'Y', IWK_MODIFIED_BY = p_username, IWK_MODIFIED_ON = SYSDATE, IWK_VERSION = IWK_VERSION + 1
     WHERE IWK_ID = p_id AND IWK_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La labor no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_BRANDS_CREATE(p_brd_owner_id IN NUMBER, p_brd_code IN VARCHAR2, p_brd_name IN VARCHAR2, p_brd_description IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    INSERT INTO TMT_BRANDS (BRD_OWNER_ID, BRD_CODE, BRD_NAME, BRD_DESCRIPTION, BRD_CREATED_BY, BRD_MODIFIED_BY)
    VALUES (p_brd_owner_id, p_brd_code, p_brd_name, p_brd_description, p_username, p_username);
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TMT_BRANDS_UPDATE(p_brd_id IN NUMBER, p_brd_code IN VARCHAR2, p_brd_name IN VARCHAR2, p_brd_description IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_BRANDS SET BRD_CODE = p_brd_code, BRD_NAME = p_brd_name, BRD_DESCRIPTION = p_brd_description, BRD_MODIFIED_BY = p_username, BRD_MODIFIED_ON = SYSDATE, BRD_VERSION = BRD_VERSION + 1
     WHERE BRD_ID = p_brd_id AND BRD_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La marca no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_BRANDS_DELETE(p_brd_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_BRANDS SET BRD_DELETED = 'Y', BRD_MODIFIED_BY = p_username, BRD_MODIFIED_ON = SYSDATE, BRD_VERSION = BRD_VERSION + 1
     WHERE BRD_ID = p_brd_id AND BRD_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La marca no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_EXPN_MARGIN_ITEM_TYP_CREATE(p_ownerid IN NUMBER, p_depotid IN NUMBER, p_itemtype IN NUMBER, p_marginvalue IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    INSERT INTO TMT_EXPN_MARGIN_ITEM_TYPES (MITT_OWNER_ID, MITT_DEPOT_ID, MITT_ITEMTYPE_ID, MITT_MARGIN_VALUE, MITT_CREATED_BY, MITT_MODIFIED_BY)
    VALUES (p_ownerid, p_depotid, p_itemtype, p_marginvalue, p_username, p_username);
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_EXPN_MARGIN_ITEM_TYP_UPDATE(p_id IN NUMBER, p_itemtype IN NUMBER, p_marginvalue IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_EXPN_MARGIN_ITEM_TYPES SET MITT_ITEMTYPE_ID = p_itemtype, MITT_MARGIN_VALUE = p_marginvalue, MITT_MODIFIED_BY = p_username, MITT_MODIFIED_ON = SYSDATE, MITT_VERSION = MITT_VERSION + 1
     WHERE MITT_ID = p_id AND MITT_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El margen no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_EXPN_MARGIN_ITEM_TYP_DELETE(p_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_EXPN_MARGIN_ITEM_TYPES SET MITT_DELETED = 'Y', MITT_MODIFIED_BY = p_username, MITT_MODIFIED_ON = SYSDATE, MITT_VERSION = MITT_VERSION + 1
     WHERE MITT_ID = p_id AND MITT_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El margen no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_EXPN_MARGIN_ITEM_CREATE(p_emit_owner_id IN NUMBER, p_emit_depot_id IN NUMBER, p_emit_item_id IN NUMBER, p_emit_margin_value IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    INSERT INTO TMT_EXPN_MARGIN_ITEMS (EMIT_OWNER_ID, EMIT_DEPOT_ID, EMIT_ITEM_ID, EMIT_MARGIN_VALUE, EMIT_CREATED_BY, EMIT_MODIFIED_BY)
    VALUES (p_emit_owner_id, p_emit_depot_id, p_emit_item_id, p_emit_margin_value, p_username, p_username);
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TMT_EXPN_MARGIN_ITEM_UPDATE(p_emit_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_emit_owner_id IN NUMBER, p_emit_depot_id IN NUMBER, p_emit_item_id IN NUMBER, p_emit_margin_value IN NUMBER) AS
  BEGIN
    UPDATE TMT_EXPN_MARGIN_ITEMS SET EMIT_OWNER_ID = p_emit_owner_id, EMIT_DEPOT_ID = p_emit_depot_id, EMIT_ITEM_ID = p_emit_item_id, EMIT_MARGIN_VALUE = p_emit_margin_value, EMIT_MODIFIED_BY = p_username, EMIT_MODIFIED_ON = SYSDATE, EMIT_VERSION = EMIT_VERSION + 1
     WHERE EMIT_ID = p_emit_id AND EMIT_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El margen no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_EXPN_MARGIN_ITEM_DELETE(p_emit_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_EXPN_MARGIN_ITEMS SET EMIT_DELETED = 'Y', EMIT_MODIFIED_BY = p_username, EMIT_MODIFIED_ON = SYSDATE, EMIT_VERSION = EMIT_VERSION + 1
     WHERE EMIT_ID = p_emit_id AND EMIT_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El margen no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_EXPN_MARGIN_CST_CREATE(p_emcs_owner_id IN NUMBER, p_emcs_depot_id IN NUMBER, p_emcs_customer_id IN NUMBER, p_emcs_margin_value IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    INSERT INTO TMT_EXPN_MARGIN_CUSTOMERS (EMCS_OWNER_ID, EMCS_DEPOT_ID, EMCS_CUSTOMER_ID, EMCS_MARGIN_VALUE, EMCS_CREATED_BY, EMCS_MODIFIED_BY)
    VALUES (p_emcs_owner_id, p_emcs_depot_id, p_emcs_customer_id, p_emcs_margin_value, p_username, p_username);
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TMT_EXPN_MARGIN_CST_UPDATE(p_emcs_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_emcs_owner_id IN NUMBER, p_emcs_depot_id IN NUMBER, p_emcs_customer_id IN NUMBER, p_emcs_margin_value IN NUMBER) AS
  BEGIN
    UPDATE TMT_EXPN_MARGIN_CUSTOMERS SET EMCS_OWNER_ID = p_emcs_owner_id, EMCS_DEPOT_ID = p_emcs_depot_id, EMCS_CUSTOMER_ID = p_emcs_customer_id, EMCS_MARGIN_VALUE = p_emcs_margin_value, EMCS_MODIFIED_BY = p_username, EMCS_MODIFIED_ON = SYSDATE, EMCS_VERSION = EMCS_VERSION + 1
     WHERE EMCS_ID = p_emcs_id AND EMCS_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El margen no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_EXPN_MARGIN_CST_DELETE(p_emcs_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_EXPN_MARGIN_CUSTOMERS SET EMCS_DELETED = 'Y', EMCS_MODIFIED_BY = p_username, EMCS_MODIFIED_ON = SYSDATE, EMCS_VERSION = EMCS_VERSION + 1
     WHERE EMCS_ID = p_emcs_id AND EMCS_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El margen no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_EXP_MRG_CST_ITM_CREATE(p_emci_owner_id IN NUMBER, p_emci_depot_id IN NUMBER, p_emci_customer_id IN NUMBER, p_emci_item_id IN NUMBER, p_emci_margin_value IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    INSERT INTO TMT_EXPN_MARGIN_CST_ITEMS (EMCI_OWNER_ID, EMCI_DEPOT_ID, EMCI_CUSTOMER_ID, EMCI_ITEM_ID, EMCI_MARGIN_VALUE, EMCI_CREATED_BY, EMCI_MODIFIED_BY)
    VALUES (p_emci_owner_id, p_emci_depot_id, p_emci_customer_id, p_emci_item_id, p_emci_margin_value, p_username, p_username);
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TMT_EXP_MRG_CST_ITM_UPDATE(p_emit_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_emci_owner_id IN NUMBER, p_emci_depot_id IN NUMBER, p_emci_customer_id IN NUMBER, p_emci_item_id IN NUMBER, p_emci_margin_value IN NUMBER) AS
  BEGIN
    UPDATE TMT_EXPN_MARGIN_CST_ITEMS SET EMCI_OWNER_ID = p_emci_owner_id, EMCI_DEPOT_ID = p_emci_depot_id, EMCI_CUSTOMER_ID = p_emci_customer_id, EMCI_ITEM_ID = p_emci_item_id, EMCI_MARGIN_VALUE = p_emci_margin_value, EMCI_MODIFIED_BY = p_username, EMCI_MODIFIED_ON = SYSDATE, EMCI_VERSION = EMCI_VERSION + 1
     WHERE EMCI_ID = p_emit_id AND EMCI_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El margen no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_EXP_MRG_CST_ITM_DELETE(p_emci_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_EXPN_MARGIN_CST_ITEMS SET EMCI_DELETED = 'Y', EMCI_MODIFIED_BY = p_username, EMCI_MODIFIED_ON = SYSDATE, EMCI_VERSION = EMCI_VERSION + 1
     WHERE EMCI_ID = p_emci_id AND EMCI_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El margen no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_MENU_ITEMS_CREATE(p_name IN VARCHAR2, p_assembly IN VARCHAR2, p_object_name IN VARCHAR2, p_object_type IN VARCHAR2, p_root_id IN NUMBER, p_type_id IN NUMBER, p_sequence IN NUMBER, p_instances IN NUMBER, p_showdialog IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    INSERT INTO TMT_MENU_ITEMS (MIT_NAME, MIT_ASSEMBLY_NAME, MIT_OBJECT_NAME, MIT_OBJECT_TYPE, MIT_ROOT_ID, MIT_TYPE_ID, MIT_SEQUENCE, MIT_INSTANCES, MIT_SHOWDIALOG, MIT_CREATED_BY, MIT_MODIFIED_BY)
    VALUES (p_name, p_assembly, p_object_name, p_object_type, p_root_id, p_type_id, p_sequence, p_instances, p_showdialog, p_username, p_username);
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TMT_MENU_ITEMS_UPDATE(p_id IN NUMBER, p_name IN VARCHAR2, p_assembly IN VARCHAR2, p_object_name IN VARCHAR2, p_object_type IN VARCHAR2, p_root_id IN NUMBER, p_type_id IN NUMBER, p_sequence IN NUMBER, p_instances IN NUMBER, p_showdialog IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_MENU_ITEMS SET MIT_NAME = p_name, MIT_ASSEMBLY_NAME = p_assembly, MIT_OBJECT_NAME = p_object_name, MIT_OBJECT_TYPE = p_object_type, MIT_ROOT_ID = p_root_id, MIT_TYPE_ID = p_type_id, MIT_SEQUENCE = p_sequence, MIT_INSTANCES = p_instances, MIT_SHOWDIALOG = p_showdialog, MIT_MODIFIED_BY = p_username, MIT_MODIFIED_ON = SYSDATE, MIT_VERSION = MIT_VERSION + 1
     WHERE MIT_ID = p_id AND MIT_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La opción de menú no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_MENU_ITEMS_DELETED(p_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_MENU_ITEMS SET MIT_DELETED = 'Y', MIT_MODIFIED_BY = p_username, MIT_MODIFIED_ON = SYSDATE, MIT_VERSION = MIT_VERSION + 1
     WHERE MIT_ID = p_id AND MIT_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La opción de menú no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_QUALITY_STATES_CREATE(p_qst_qa_type_code IN VARCHAR2, p_qst_code IN VARCHAR2, p_qst_name IN VARCHAR2, p_qst_owner_id IN NUMBER, p_qst_depot_id IN NUMBER, p_qst_enabled IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
    v_found NUMBER;
  BEGIN
    SELECT COUNT(*) INTO v_found FROM TMT_QA_STATES WHERE QST_CODE = p_qst_code AND QST_OWNER_ID = p_qst_owner_id AND QST_DEPOT_ID = p_qst_depot_id AND QST_DELETED = 'N';
    IF v_found > 0 THEN
      p_msg := 'El código del estado de calidad ya existe';
      RETURN;
    END IF;
    INSERT INTO TMT_QA_STATES (QST_OWNER_ID, QST_DEPOT_ID, QST_QA_TYPE_CODE, QST_CODE, QST_NAME, QST_ENABLED, QST_CREATED_BY, QST_MODIFIED_BY)
    VALUES (p_qst_owner_id, p_qst_depot_id, p_qst_qa_type_code, p_qst_code, p_qst_name, p_qst_enabled, p_username, p_username);
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TMT_QUALITY_STATES_UPDATE(p_qst_id IN NUMBER, p_qst_qa_type_code IN VARCHAR2, p_qst_code IN VARCHAR2, p_qst_name IN VARCHAR2, p_qst_enabled IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_QA_STATES SET QST_QA_TYPE_CODE = p_qst_qa_type_code, QST_CODE = p_qst_code, QST_NAME = p_qst_name, QST_ENABLED = p_qst_enabled, QST_MODIFIED_BY = p_username, QST_MODIFIED_ON = SYSDATE, QST_VERSION = QST_VERSION + 1
     WHERE QST_ID = p_qst_id AND QST_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El estado de calidad no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TMT_QUALITY_STATES_DELETE(p_qst_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TMT_QA_STATES SET QST_DELETED = 'Y', QST_MODIFIED_BY = p_username, QST_MODIFIED_ON = SYSDATE, QST_VERSION = QST_VERSION + 1
     WHERE QST_ID = p_qst_id AND QST_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El estado de calidad no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  -- An outbound strategy marked as default makes it the only default of its owner and depot.
  PROCEDURE SP_TOB_STRATEGIES_CREATE(p_name IN VARCHAR2, p_description IN VARCHAR2, p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_state IN VARCHAR2, p_default IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_str_id IN OUT VARCHAR2) AS
    v_found NUMBER;
  BEGIN
    SELECT COUNT(*) INTO v_found FROM TOB_STRATEGIES WHERE STR_OWNER_ID = p_owner_id AND STR_DEPOT_ID = p_depot_id AND STR_NAME = p_name AND STR_DELETED = 'N';
    IF v_found > 0 THEN
      p_msg := 'Ya existe una estrategia con ese nombre';
      RETURN;
    END IF;
    IF p_default = 'Y' THEN
      UPDATE TOB_STRATEGIES SET STR_DEFAULT = 'N' WHERE STR_OWNER_ID = p_owner_id AND STR_DEPOT_ID = p_depot_id AND STR_DELETED = 'N';
    END IF;
    INSERT INTO TOB_STRATEGIES (STR_NAME, STR_DESCRIPTION, STR_OWNER_ID, STR_DEPOT_ID, STR_STATE, STR_DEFAULT, STR_CREATED_BY, STR_MODIFIED_BY)
    VALUES (p_name, p_description, p_owner_id, p_depot_id, p_state, p_default, p_username, p_username);
    p_str_id := LAST_INSERT_ID();
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_TOB_STRATEGIES_UPDATE(p_id IN NUMBER, p_name IN VARCHAR2, p_description IN VARCHAR2, p_state IN VARCHAR2, p_default IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    IF p_default = 'Y' THEN
      UPDATE TOB_STRATEGIES t JOIN TOB_STRATEGIES s ON s.STR_OWNER_ID = t.STR_OWNER_ID AND s.STR_DEPOT_ID = t.STR_DEPOT_ID
         SET t.STR_DEFAULT = 'N' WHERE s.STR_ID = p_id AND t.STR_ID <> p_id;
    END IF;
    UPDATE TOB_STRATEGIES SET STR_NAME = p_name, STR_DESCRIPTION = p_description, STR_STATE = p_state, STR_DEFAULT = p_default,
           STR_MODIFIED_BY = p_username, STR_MODIFIED_ON = SYSDATE, STR_VERSION = STR_VERSION + 1
     WHERE STR_ID = p_id AND STR_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La estrategia no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TOB_STRATEGIES_DELETED(p_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TOB_STRATEGIES SET STR_DELETED = 'Y', STR_MODIFIED_BY = p_username, STR_MODIFIED_ON = SYSDATE, STR_VERSION = STR_VERSION + 1
     WHERE STR_ID = p_id AND STR_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La estrategia no existe' ELSE 'EXIT_SUCCESS' END;
    UPDATE TOB_STRATEGY_LINES SET SST_DELETED = 'Y', SST_MODIFIED_BY = p_username, SST_MODIFIED_ON = SYSDATE WHERE SST_STRATEGY_ID = p_id AND SST_DELETED = 'N';
  END;

  PROCEDURE SP_TOB_STRATEGY_LINES_UPDATE(p_id IN NUMBER, p_strategy IN NUMBER, p_lines IN NUMBER, p_date_from IN DATE, p_date_to IN DATE, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TOB_STRATEGY_LINES SET SST_STRATEGY_ID = p_strategy, SST_LINE_ID = p_lines, SST_FROM = p_date_from, SST_TO = p_date_to,
           SST_MODIFIED_BY = p_username, SST_MODIFIED_ON = SYSDATE, SST_VERSION = SST_VERSION + 1
     WHERE SST_ID = p_id AND SST_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La línea de la estrategia no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_TOB_STRATEGY_LINES_DELETED(p_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TOB_STRATEGY_LINES SET SST_DELETED = 'Y', SST_MODIFIED_BY = p_username, SST_MODIFIED_ON = SYSDATE, SST_VERSION = SST_VERSION + 1
     WHERE SST_ID = p_id AND SST_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La línea de la estrategia no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_PROCESSORDER_TYPE_CREATE(p_owner_id IN NUMBER, p_depot_id IN NUMBER, p_name IN VARCHAR2, p_description IN VARCHAR2, p_split IN VARCHAR2, p_packing IN VARCHAR2, p_stage_allocation IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
    v_found NUMBER;
  BEGIN
    SELECT COUNT(*) INTO v_found FROM TOB_PROCESS_ORDER_TYPES WHERE POT_OWNER_ID = p_owner_id AND POT_DEPOT_ID = p_depot_id AND POT_NAME = p_name AND POT_DELETED = 'N';
    IF v_found > 0 THEN
      p_msg := 'Ya existe un tipo de orden de proceso con ese nombre';
      RETURN;
    END IF;
    INSERT INTO TOB_PROCESS_ORDER_TYPES (POT_OWNER_ID, POT_DEPOT_ID, POT_NAME, POT_DESCRIPTION, POT_SPLIT, POT_PACKING, POT_STAGE_ALLOCATION, POT_CREATED_BY, POT_MODIFIED_BY)
    VALUES (p_owner_id, p_depot_id, p_name, p_description, NVL(p_split, 'N'), NVL(p_packing, 'N'), NVL(p_stage_allocation, 'N'), p_username, p_username);
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_PROCESSORDER_TYPE_UPDATE(p_id IN NUMBER, p_name IN VARCHAR2, p_description IN VARCHAR2, p_split IN VARCHAR2, p_packing IN VARCHAR2, p_stage_allocation IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TOB_PROCESS_ORDER_TYPES SET POT_NAME = p_name, POT_DESCRIPTION = p_description, POT_SPLIT = p_split, POT_PACKING = p_packing, POT_STAGE_ALLOCATION = p_stage_allocation,
           POT_MODIFIED_BY = p_username, POT_MODIFIED_ON = SYSDATE, POT_VERSION = POT_VERSION + 1
     WHERE POT_ID = p_id AND POT_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El tipo de orden de proceso no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_PROCESSORDER_TYPE_DELETED(p_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    UPDATE TOB_PROCESS_ORDER_TYPES SET POT_DELETED = 'Y', POT_MODIFIED_BY = p_username, POT_MODIFIED_ON = SYSDATE, POT_VERSION = POT_VERSION + 1
     WHERE POT_ID = p_id AND POT_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'El tipo de orden de proceso no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  -- A category's code is unique in its owner and depot; one with live child categories is not deleted.
  PROCEDURE SP_ITEM_CATEGORIES_CREATE(p_ownerid IN NUMBER, p_depotid IN NUMBER, p_code IN VARCHAR2, p_name IN VARCHAR2, p_description IN VARCHAR2, p_root_id IN NUMBER, p_rsni IN VARCHAR2, p_item_lot IN VARCHAR2, p_item_serial IN VARCHAR2, p_item_created_date IN VARCHAR2, p_item_expiry_date IN VARCHAR2, p_item_weighing IN VARCHAR2, p_item_outbound_serial IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
    v_found NUMBER;
  BEGIN
    SELECT COUNT(*) INTO v_found FROM TMT_ITEM_CATEGORIES WHERE ITC_OWNER_ID = p_ownerid AND ITC_DEPOT_ID = p_depotid AND ITC_CODE = p_code AND ITC_DELETED = 'N';
    IF v_found > 0 THEN
      p_msg := 'Ya existe una categoría con ese código';
      RETURN;
    END IF;
    INSERT INTO TMT_ITEM_CATEGORIES (ITC_OWNER_ID, ITC_DEPOT_ID, ITC_CODE, ITC_NAME, ITC_DESCRIPTION, ITC_ROOT_ID, ITC_RSNI, ITC_ITEM_LOT, ITC_ITEM_SERIAL,
                                     ITC_ITEM_CREATED_DATE, ITC_ITEM_EXPIRY_DATE, ITC_ITEM_WEIGHING, ITC_ITEM_OUTBOUND_SERIAL, ITC_CREATED_BY, ITC_MODIFIED_BY)
    VALUES (p_ownerid, p_depotid, p_code, p_name, p_description, NULLIF(p_root_id, 0), NVL(p_rsni, 'N'), NVL(p_item_lot, 'N'), NVL(p_item_serial, 'N'),
            NVL(p_item_created_date, 'N'), NVL(p_item_expiry_date, 'N'), NVL(p_item_weighing, 'N'), NVL(p_item_outbound_serial, 'N'), p_username, p_username);
    p_msg := 'EXIT_SUCCESS';
  END;

  PROCEDURE SP_ITEM_CATEGORIES_UPDATE(p_id IN NUMBER, p_code IN VARCHAR2, p_name IN VARCHAR2, p_description IN VARCHAR2, p_root_id IN NUMBER, p_rsni IN VARCHAR2, p_item_lot IN VARCHAR2, p_item_serial IN VARCHAR2, p_item_created_date IN VARCHAR2, p_item_expiry_date IN VARCHAR2, p_item_weighing IN VARCHAR2, p_item_outbound_serial IN VARCHAR2, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
  BEGIN
    IF p_root_id = p_id THEN
      p_msg := 'Una categoría no puede depender de sí misma';
      RETURN;
    END IF;
    UPDATE TMT_ITEM_CATEGORIES SET ITC_CODE = p_code, ITC_NAME = p_name, ITC_DESCRIPTION = p_description, ITC_ROOT_ID = NULLIF(p_root_id, 0),
           ITC_RSNI = NVL(p_rsni, 'N'), ITC_ITEM_LOT = NVL(p_item_lot, 'N'), ITC_ITEM_SERIAL = NVL(p_item_serial, 'N'), ITC_ITEM_CREATED_DATE = NVL(p_item_created_date, 'N'),
           ITC_ITEM_EXPIRY_DATE = NVL(p_item_expiry_date, 'N'), ITC_ITEM_WEIGHING = NVL(p_item_weighing, 'N'), ITC_ITEM_OUTBOUND_SERIAL = NVL(p_item_outbound_serial, 'N'),
           ITC_MODIFIED_BY = p_username, ITC_MODIFIED_ON = SYSDATE, ITC_VERSION = ITC_VERSION + 1
     WHERE ITC_ID = p_id AND ITC_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La categoría no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_ITEM_CATEGORIES_DELETED(p_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2) AS
    v_found NUMBER;
  BEGIN
    SELECT COUNT(*) INTO v_found FROM TMT_ITEM_CATEGORIES WHERE ITC_ROOT_ID = p_id AND ITC_DELETED = 'N';
    IF v_found > 0 THEN
      p_msg := 'La categoría tiene subcategorías';
      RETURN;
    END IF;
    UPDATE TMT_ITEM_CATEGORIES SET ITC_DELETED = 'Y', ITC_MODIFIED_BY = p_username, ITC_MODIFIED_ON = SYSDATE, ITC_VERSION = ITC_VERSION + 1
     WHERE ITC_ID = p_id AND ITC_DELETED = 'N';
    p_msg := CASE WHEN ROW_COUNT() = 0 THEN 'La categoría no existe' ELSE 'EXIT_SUCCESS' END;
  END;

  PROCEDURE SP_MARGIN_ITEMS_IMPORT_WIZARD(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_inserted_rows IN OUT VARCHAR2, p_read_rows IN OUT VARCHAR2) AS
    v_read NUMBER := 0;
    v_inserted NUMBER := 0;
    v_item NUMBER;
    v_found NUMBER;
    v_err VARCHAR2(500);
  BEGIN
    FOR r IN (SELECT * FROM TMT_EXPN_MARGIN_ITEMS_LOADER WHERE EMLDR_PROCESS_ID = p_process_id ORDER BY EMLDR_LINE) LOOP
      v_read := v_read + 1;
      v_err := NULL;
      SELECT MAX(MAI_ID) INTO v_item FROM TMT_ITEMS WHERE MAI_OWNER_ID = r.EMLDR_OWNER_ID AND MAI_SKU = r.EMLDR_SKU AND MAI_DELETED = 'N';
      SELECT COUNT(*) INTO v_found FROM TMT_EXPN_MARGIN_ITEMS
       WHERE EMIT_OWNER_ID = r.EMLDR_OWNER_ID AND EMIT_DEPOT_ID = r.EMLDR_DEPOT_ID AND EMIT_ITEM_ID = v_item AND EMIT_DELETED = 'N';
      IF v_item IS NULL THEN
        v_err := 'El SKU ' || r.EMLDR_SKU || ' no existe';
      ELSIF v_found > 0 THEN
        v_err := 'El material ' || r.EMLDR_SKU || ' ya tiene margen de vencimiento';
      ELSIF NOT (NVL(r.EMLDR_MARGIN_VALUE, '') REGEXP '^[0-9]+([.][0-9]+)?$') THEN
        v_err := 'El margen ' || r.EMLDR_MARGIN_VALUE || ' no es un número';
      END IF;
      IF v_err IS NULL THEN
        INSERT INTO TMT_EXPN_MARGIN_ITEMS (EMIT_OWNER_ID, EMIT_DEPOT_ID, EMIT_ITEM_ID, EMIT_MARGIN_VALUE, EMIT_CREATED_BY, EMIT_MODIFIED_BY)
        VALUES (r.EMLDR_OWNER_ID, r.EMLDR_DEPOT_ID, v_item, r.EMLDR_MARGIN_VALUE, p_username, p_username);
        v_inserted := v_inserted + 1;
      ELSE
        INSERT INTO TMT_ITEMS_LOADER_LOG (ILDRG_PROCESS_ID, ILDRG_LINE, ILDRG_ERROR_MESSAGE, ILDRG_CREATED_BY) VALUES (p_process_id, r.EMLDR_LINE, v_err, p_username);
      END IF;
    END LOOP;
    p_read_rows := v_read;
    p_inserted_rows := v_inserted;
    p_msg := 'EXIT_SUCCESS';
  END;

  -- Dates come as dd/mm/yyyy (InterfaceFileForm2.DataFile).
  PROCEDURE SP_INBOUNDWORKS_IMPORT_WIZARD(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg IN OUT VARCHAR2, p_inserted_rows IN OUT VARCHAR2, p_read_rows IN OUT VARCHAR2) AS
    v_read NUMBER := 0;
    v_inserted NUMBER := 0;
    v_item NUMBER;
    v_work NUMBER;
    v_found NUMBER;
    v_from DATE;
    v_to DATE;
    v_err VARCHAR2(500);
  BEGIN
    FOR r IN (SELECT * FROM TMT_ITEM_INBOUNDWORKS_LOADER WHERE IWLDR_PROCESS_ID = p_process_id ORDER BY IWLDR_LINE) LOOP
      v_read := v_read + 1;
      v_err := NULL;
      SELECT MAX(MAI_ID) INTO v_item FROM TMT_ITEMS WHERE MAI_OWNER_ID = r.IWLDR_OWNER_ID AND MAI_SKU = r.IWLDR_SKU AND MAI_DELETED = 'N';
      SELECT MAX(IWK_ID) INTO v_work FROM TMT_INBOUND_WORKS
       WHERE IWK_OWNER_ID = r.IWLDR_OWNER_ID AND IWK_DEPOT_ID = r.IWLDR_DEPOT_ID AND IWK_CODE = r.IWLDR_IWK_CODE AND IWK_ENABLED = 'Y' AND IWK_DELETED = 'N';
      SELECT COUNT(*) INTO v_found FROM TMT_ITEM_INBOUNDWORKS WHERE IIW_ITEM_ID = v_item AND IIW_INBOUNDWORK_ID = v_work AND IIW_DELETED = 'N';
      v_from := CASE WHEN r.IWLDR_DATE_FROM REGEXP '^[0-9]{1,2}/[0-9]{1,2}/[0-9]{4}$' THEN STR_TO_DATE(r.IWLDR_DATE_FROM, '%d/%m/%Y') END;
      v_to := CASE WHEN r.IWLDR_DATE_TO REGEXP '^[0-9]{1,2}/[0-9]{1,2}/[0-9]{4}$' THEN STR_TO_DATE(r.IWLDR_DATE_TO, '%d/%m/%Y') END;
      IF v_item IS NULL THEN
        v_err := 'El SKU ' || r.IWLDR_SKU || ' no existe';
      ELSIF v_work IS NULL THEN
        v_err := 'La labor de recepción ' || r.IWLDR_IWK_CODE || ' no existe o no está habilitada';
      ELSIF v_found > 0 THEN
        v_err := 'El material ya tiene la labor de recepción ' || r.IWLDR_IWK_CODE;
      ELSIF v_from IS NULL OR v_to IS NULL THEN
        v_err := 'Las fechas deben ser dd/mm/aaaa';
      ELSIF v_from > v_to THEN
        v_err := 'La fecha desde no puede ser mayor que la fecha hasta';
      ELSIF NOT (NVL(r.IWLDR_SEQUENCE, '0') REGEXP '^[0-9]+$') THEN
        v_err := 'La secuencia ' || r.IWLDR_SEQUENCE || ' no es un número entero';
      END IF;
      IF v_err IS NULL THEN
        INSERT INTO TMT_ITEM_INBOUNDWORKS (IIW_ITEM_ID, IIW_INBOUNDWORK_ID, IIW_DATE_FROM, IIW_DATE_TO, IIW_SEQUENCE, IIW_CREATED_BY, IIW_MODIFIED_BY)
        VALUES (v_item, v_work, v_from, v_to, NVL(r.IWLDR_SEQUENCE, 0), p_username, p_username);
        v_inserted := v_inserted + 1;
      ELSE
        INSERT INTO TMT_ITEMS_LOADER_LOG (ILDRG_PROCESS_ID, ILDRG_LINE, ILDRG_ERROR_MESSAGE, ILDRG_CREATED_BY) VALUES (p_process_id, r.IWLDR_LINE, v_err, p_username);
      END IF;
    END LOOP;
    p_read_rows := v_read;
    p_inserted_rows := v_inserted;
    p_msg := 'EXIT_SUCCESS';
  END;
END;
//
DELIMITER ;
