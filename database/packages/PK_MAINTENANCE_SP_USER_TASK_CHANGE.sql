-- PK_MAINTENANCE.SP_USER_TASK_CHANGE (001 TorreVo BRIVIVIAContextMenuAsignUserDao.SpUserTaskChange, 009 ElvoVan
-- ContextOutbound): hands the open tasks (pending PE or active AC) whose ids p_TASK_ID lists (separated by commas)
-- to the user p_USER_ID, within owner p_OWNER_ID and depot p_DEPOT_ID, and only those of the task type codes
-- p_TASK_TYPES lists when it is given. p_ENABLE_TASKS 'Y' (or 'S') also enables them (TSK_ENABLED_DATE).
-- p_MSG is EXIT_SUCCESS, else the message to show. A MariaDB package is one file, so this procedure stands alone.
SET sql_mode=ORACLE;
DELIMITER //
CREATE OR REPLACE PROCEDURE PK_MAINTENANCE_SP_USER_TASK_CHANGE(p_OWNER_ID IN VARCHAR2, p_DEPOT_ID IN NUMBER,
    p_TASK_ID IN VARCHAR2, p_TASK_TYPES IN VARCHAR2, p_ENABLE_TASKS IN VARCHAR2, p_USER_ID IN NUMBER,
    p_UNAME IN VARCHAR2, p_MSG OUT VARCHAR2)
AS
    v_count NUMBER;
BEGIN
    SELECT COUNT(*) INTO v_count FROM TSC_USERS WHERE USR_ID = p_USER_ID AND USR_DELETED = 'N';
    IF v_count = 0 THEN
        p_MSG := 'El usuario ' || p_USER_ID || ' no existe.';
        RETURN;
    END IF;
    UPDATE TMT_TASKS k
       SET k.TSK_USER_ID = p_USER_ID,
           k.TSK_ENABLED_DATE = CASE WHEN p_ENABLE_TASKS IN ('Y', 'S') THEN NVL(k.TSK_ENABLED_DATE, SYSDATE) ELSE k.TSK_ENABLED_DATE END
     WHERE INSTR(',' || REPLACE(p_TASK_ID, ' ', '') || ',', ',' || k.TSK_ID || ',') > 0
       AND k.TSK_OWNER_ID = p_OWNER_ID AND k.TSK_DEPOT_ID = p_DEPOT_ID
       AND k.TSK_STATE IN ('PE', 'AC') AND k.TSK_DELETED = 'N'
       AND (p_TASK_TYPES IS NULL OR EXISTS (SELECT 1 FROM TMT_TASK_TYPES t WHERE t.TTT_ID = k.TSK_TYPE_ID
            AND INSTR(',' || REPLACE(p_TASK_TYPES, ' ', '') || ',', ',' || t.TTT_CODE || ',') > 0));
    IF SQL%ROWCOUNT = 0 THEN
        p_MSG := 'No hay tareas abiertas ' || p_TASK_ID || ' que asignar.';
    ELSE
        p_MSG := 'EXIT_SUCCESS';
    END IF;
END;
//
DELIMITER ;
