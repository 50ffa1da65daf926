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
END;
//
DELIMITER ;
