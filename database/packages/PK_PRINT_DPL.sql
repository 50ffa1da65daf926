SET sql_mode=ORACLE;
-- PK_PRINT_DPL: labels in DPL (the label printers' language) for the printer, sent raw.
-- FN_GET_LPN_LABELS gives one label per LPN of the owner whose id is in p_keys (ids separated by
-- commas, as SP_TIN_LPNS_GENERATE returns them), in the order of the ids. The program reads it as
-- TABLE(...) with one COLUMN_VALUE per label: MariaDB has no collection types, so the function
-- returns the labels as a JSON array of strings.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_PRINT_DPL AS
  FUNCTION FN_GET_LPN_LABELS(p_owner_id IN NUMBER, p_keys IN VARCHAR2) RETURN LONGTEXT;
END;
//
CREATE OR REPLACE PACKAGE BODY PK_PRINT_DPL AS
  FUNCTION FN_GET_LPN_LABELS(p_owner_id IN NUMBER, p_keys IN VARCHAR2) RETURN LONGTEXT AS
    v_labels LONGTEXT;
  BEGIN
    -- Label: code as Code 128 bar code, then the code, the type and the owner in text.
    SELECT JSON_ARRAYAGG(CHR(2) || 'L' || CHR(13) || 'D11' || CHR(13) || 'H14' || CHR(13)
                         || '1e6305000800030' || l.LPN_CODE || CHR(13)
                         || '121100000500030' || l.LPN_CODE || CHR(13)
                         || '121100000300030' || NVL(t.LPT_DESCRIPTION, l.LPN_TYPE) || CHR(13)
                         || '121100000100030' || o.OWN_NAME || CHR(13) || 'E' || CHR(13)
                         ORDER BY FIND_IN_SET(l.LPN_ID, REPLACE(p_keys, ' ', '')))
      INTO v_labels
      FROM TIN_LPNS l
      JOIN TMT_OWNERS o ON o.OWN_ID = l.LPN_OWNER_ID
      LEFT JOIN TIN_LPN_TYPES t ON t.LPT_CODE = l.LPN_TYPE
     WHERE l.LPN_OWNER_ID = p_owner_id AND l.LPN_DELETED = 'N'
       AND FIND_IN_SET(l.LPN_ID, REPLACE(p_keys, ' ', '')) > 0;
    RETURN NVL(v_labels, '[]');
  END;
END;
//
DELIMITER ;
