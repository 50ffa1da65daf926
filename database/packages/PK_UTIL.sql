-- PK_UTIL (ContextOutbound function import PK_UTIL_SP_SEQUENCE_NEXTVAL, Util.SP_SEQUENCE_NEXTVAL):
-- SP_SEQUENCE_NEXTVAL takes p_INCREMENT values of the named sequence and returns the first, so the
-- caller owns that block of ids.
SET sql_mode=ORACLE;
DELIMITER //
CREATE OR REPLACE PACKAGE PK_UTIL AS
    PROCEDURE SP_SEQUENCE_NEXTVAL(p_SEQUENCE_NAME IN VARCHAR2, p_INCREMENT IN NUMBER, p_NEXTVAL OUT VARCHAR2);
END;
//
CREATE OR REPLACE PACKAGE BODY PK_UTIL AS
    PROCEDURE SP_SEQUENCE_NEXTVAL(p_SEQUENCE_NAME IN VARCHAR2, p_INCREMENT IN NUMBER, p_NEXTVAL OUT VARCHAR2) AS
        v_i NUMBER := 0;
    BEGIN
        IF NOT p_SEQUENCE_NAME REGEXP '^[A-Za-z][A-Za-z0-9_$#]*$' THEN
            SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Nombre de secuencia no valido.';
        END IF;
        p_NEXTVAL := NULL;
        WHILE v_i < GREATEST(NVL(p_INCREMENT, 1), 1) LOOP
            EXECUTE IMMEDIATE 'SELECT NEXTVAL(' || p_SEQUENCE_NAME || ') INTO @pk_util_nextval';
            IF p_NEXTVAL IS NULL THEN
                p_NEXTVAL := @pk_util_nextval;
            END IF;
            v_i := v_i + 1;
        END LOOP;
    END;
END;
//
DELIMITER ;
