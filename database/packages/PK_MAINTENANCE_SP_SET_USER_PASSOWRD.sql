-- PK_MAINTENANCE.SP_SET_USER_PASSOWRD (ContextMain function import, 003 SWMain ChangePasswordFrm): sets a
-- new password for the user when the current one is right; the password no longer has to be changed.
-- p_MSG is EXIT_SUCCESS or the reason of the refusal.
SET sql_mode=ORACLE;
DELIMITER //
CREATE OR REPLACE PROCEDURE PK_MAINTENANCE_SP_SET_USER_PASSOWRD(
    P_USR_ID IN NUMBER, P_OLD_PASS IN VARCHAR2, P_NEW_PASS IN VARCHAR2, P_USERNAME IN VARCHAR2, p_MSG OUT VARCHAR2)
AS
    v_count NUMBER;
BEGIN
    SELECT COUNT(*) INTO v_count FROM TSC_USERS
     WHERE USR_ID = P_USR_ID AND USR_PASSWORD = P_OLD_PASS AND USR_DELETED = 'N';
    IF v_count = 0 THEN
        p_MSG := 'SIG_00006: La contraseña actual no es correcta.';
        RETURN;
    END IF;
    IF P_NEW_PASS IS NULL OR P_NEW_PASS = P_OLD_PASS THEN
        p_MSG := 'SIG_00007: La nueva contraseña debe ser distinta de la actual.';
        RETURN;
    END IF;
    UPDATE TSC_USERS
       SET USR_PASSWORD = P_NEW_PASS, USR_PWCHANGE_ON = NULL, USR_MODIFIED_BY = P_USERNAME,
           USR_MODIFIED_ON = SYSDATE, USR_VERSION = USR_VERSION + 1
     WHERE USR_ID = P_USR_ID;
    p_MSG := 'EXIT_SUCCESS';
END;
//
DELIMITER ;
