SET sql_mode=ORACLE;
-- PK_MNTCE_ITEMS: 006 SWMAINTENANCE (MaintenanceContext) item maintenance: EAN structures and item fields.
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
END;
//
DELIMITER ;
