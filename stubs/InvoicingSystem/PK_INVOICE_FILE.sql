SET sql_mode=ORACLE;
-- PK_INVOICE_FILE: stands in for the invoicing system's package, which 009's outbound order grid calls through the
-- TMT_INTERFACE_DS connection (TobOutboundOrdersDao.GetOrders_SP_Invoice). MariaDB has no ref cursors: the
-- procedure ends its work with a SELECT, which the Oracle stand-in hands to p_refcursor.
-- SP_INVOICE: the invoice files (obo_id, filename, obo_invoice_file) of the orders p_obo_ids lists ("101;102" or
-- "101,102"); p_msg is EXIT_SUCCESS, or says that none of the orders has an invoice file.
DELIMITER //
CREATE OR REPLACE PACKAGE PK_INVOICE_FILE AS
  PROCEDURE SP_INVOICE(p_obo_ids IN VARCHAR2, p_msg OUT VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_INVOICE_FILE AS
  PROCEDURE SP_INVOICE(p_obo_ids IN VARCHAR2, p_msg OUT VARCHAR2) AS
      v_ids VARCHAR2(4000) := ',' || REPLACE(REPLACE(p_obo_ids, ';', ','), ' ', '') || ',';
      v_count NUMBER;
  BEGIN
      SELECT COUNT(*) INTO v_count FROM INVOICE_FILES WHERE INSTR(v_ids, ',' || OBO_ID || ',') > 0;
      SELECT OBO_ID AS obo_id, FILENAME AS filename, OBO_INVOICE_FILE AS obo_invoice_file
        FROM INVOICE_FILES WHERE INSTR(v_ids, ',' || OBO_ID || ',') > 0 ORDER BY OBO_ID;
      p_msg := CASE WHEN v_count > 0 THEN 'EXIT_SUCCESS' ELSE 'No hay facturas para los pedidos ' || p_obo_ids END;
  END;
END;
//
DELIMITER ;
