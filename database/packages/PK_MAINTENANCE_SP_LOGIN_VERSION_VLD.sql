-- PK_MAINTENANCE.SP_LOGIN_VERSION_VLD (ContextMain function import, 003 SWMain TrpVersionControlDao):
-- p_MSG is EXIT_SUCCESS when the version P_APP_VERSION of type P_TYPE ('UI', 'RF') is enabled in
-- TRP_VERSION_CONTROL, else the message to show.
SET sql_mode=ORACLE;
DELIMITER //
CREATE OR REPLACE PROCEDURE PK_MAINTENANCE_SP_LOGIN_VERSION_VLD(P_APP_VERSION IN VARCHAR2, P_TYPE IN VARCHAR2, p_MSG OUT VARCHAR2)
AS
    v_count NUMBER;
BEGIN
    SELECT COUNT(*) INTO v_count FROM TRP_VERSION_CONTROL
     WHERE VCT_APP_VERSION = P_APP_VERSION AND VCT_TYPE = P_TYPE AND VCT_ENABLED = 'Y' AND VCT_DELETED = 'N';
    IF v_count = 0 THEN
        p_MSG := 'SIG_00008: La versión ' || P_APP_VERSION || ' no está habilitada; actualice el programa.';
    ELSE
        p_MSG := 'EXIT_SUCCESS';
    END IF;
END;
//
DELIMITER ;
