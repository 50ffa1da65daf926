SET sql_mode=ORACLE;
-- PK_OUTB_MAIN: picking process maintenance called through ContextOutbound (009 ElvoVan); p_msg is
-- 'EXIT_SUCCESS', else the message to show.
-- SP_DELETE_PROCESS_VLD allows deleting a process that is pending (PE) and holds no live bookings;
-- SP_DELETE_PROCESS marks it deleted and lets its orders go (its TOB_PROCESS_ORDERLINES rows).
DELIMITER //
CREATE OR REPLACE PACKAGE PK_OUTB_MAIN AS
  PROCEDURE SP_DELETE_PROCESS_VLD(p_process_id IN NUMBER, p_msg OUT VARCHAR2);
  PROCEDURE SP_DELETE_PROCESS(p_process_id IN NUMBER, p_username IN VARCHAR2, p_msg OUT VARCHAR2);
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
END;
//
DELIMITER ;
