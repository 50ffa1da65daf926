-- PK_SECURE.SP_LOGIN (ContextMain function import PK_SECURE_SP_LOGIN, 003 SWMain): opens a session of the
-- desktop program. P_PASSWORD is the SHA1 (hex) of the password the user typed; TSC_USERS keeps the
-- password as the administrator stored it. p_MSG is EXIT_SUCCESS or the message of the refusal
-- (SIG_00005 when the password must be changed); on success p_RESOURCES lists the user's resources.
SET sql_mode=ORACLE;
DELIMITER //
CREATE OR REPLACE PROCEDURE PK_SECURE_SP_LOGIN(
    P_USERNAME IN VARCHAR2, P_PASSWORD IN VARCHAR2, P_OWNER_ID IN NUMBER, P_DEPOT_ID IN NUMBER,
    P_TERMINAL IN VARCHAR2, P_APPTYPE IN VARCHAR2, P_APPVERSION IN VARCHAR2,
    p_MSG OUT VARCHAR2, p_USR_ID OUT NUMBER, p_DATE OUT DATE, p_RESOURCES OUT VARCHAR2, p_MESSAGES OUT VARCHAR2)
AS
    v_id NUMBER;
    v_pass VARCHAR2(100);
    v_locked VARCHAR2(1);
    v_change DATE;
    v_count NUMBER;
BEGIN
    p_USR_ID := NULL;
    p_DATE := SYSDATE;
    p_RESOURCES := NULL;
    p_MESSAGES := NULL;
    SELECT COUNT(*) INTO v_count FROM TSC_USERS WHERE USR_NAME = P_USERNAME AND USR_DELETED = 'N';
    IF v_count = 0 THEN
        p_MSG := 'SIG_00001: Usuario o contraseña incorrectos.';
        RETURN;
    END IF;
    SELECT USR_ID, USR_PASSWORD, USR_LOCKED, USR_PWCHANGE_ON INTO v_id, v_pass, v_locked, v_change
      FROM TSC_USERS WHERE USR_NAME = P_USERNAME AND USR_DELETED = 'N' LIMIT 1;
    IF v_pass IS NULL OR UPPER(SHA1(v_pass)) <> UPPER(P_PASSWORD) THEN
        p_MSG := 'SIG_00001: Usuario o contraseña incorrectos.';
        RETURN;
    END IF;
    IF v_locked = 'Y' THEN
        p_MSG := 'SIG_00002: El usuario ' || P_USERNAME || ' está bloqueado.';
        RETURN;
    END IF;
    SELECT COUNT(*) INTO v_count FROM TSC_DEPOT_MEMBERS
     WHERE DPM_MEMBER_ID = v_id AND DPM_DEPOT_ID = P_DEPOT_ID AND DPM_DELETED = 'N';
    IF v_count = 0 THEN
        p_MSG := 'SIG_00003: El usuario ' || P_USERNAME || ' no tiene acceso al almacén.';
        RETURN;
    END IF;
    SELECT COUNT(*) INTO v_count FROM TSC_OWNER_MEMBERS
     WHERE OWM_MEMBER_ID = v_id AND OWM_OWNER_ID = P_OWNER_ID AND OWM_DELETED = 'N';
    IF v_count = 0 THEN
        p_MSG := 'SIG_00004: El usuario ' || P_USERNAME || ' no tiene acceso al propietario.';
        RETURN;
    END IF;
    IF v_change IS NOT NULL AND v_change <= SYSDATE THEN
        p_MSG := 'SIG_00005: La contraseña del usuario ' || P_USERNAME || ' ha vencido y debe cambiarse.';
        RETURN;
    END IF;
    SELECT GROUP_CONCAT(DISTINCT r.RSC_NAME ORDER BY r.RSC_NAME SEPARATOR ',') INTO p_RESOURCES
      FROM TSC_GROUP_MEMBERS m
      JOIN TSC_GROUP_RESOURCES g ON g.GRR_GROUP_ID = m.GRM_GROUP_ID AND g.GRR_DELETED = 'N'
      JOIN TSC_RESOURCES r ON r.RSC_ID = g.GRR_RESOURCE_ID AND r.RSC_DELETED = 'N'
     WHERE m.GRM_MEMBER_ID = v_id AND m.GRM_DELETED = 'N';
    p_USR_ID := v_id;
    p_MSG := 'EXIT_SUCCESS';
END;
//
DELIMITER ;
