-- VSC_USERS_TASKS_VO1: the users of each owner and depot with the task types they work (TMT_TASKTYPES_USERS),
-- their open tasks (pending PE or active AC) of that type in QTY_TASKS, and of every type in TOTAL_QTY_TASKS.
-- Read by 001 TorreVo (the user-assignment context menu) and 009 ElvoVan (ContextOutbound).
CREATE OR REPLACE VIEW VSC_USERS_TASKS_VO1 AS
SELECT a.TTU_ID, u.USR_ID, u.USR_NAME, u.USR_DELETED, t.TTT_ID, a.TTU_OWNER_ID, a.TTU_DEPOT_ID, t.TTT_NAME, t.TTT_CODE,
       CAST((SELECT COUNT(*) FROM TMT_TASKS k
              WHERE k.TSK_USER_ID = u.USR_ID AND k.TSK_TYPE_ID = t.TTT_ID AND k.TSK_OWNER_ID = a.TTU_OWNER_ID
                AND k.TSK_DEPOT_ID = a.TTU_DEPOT_ID AND k.TSK_STATE IN ('PE', 'AC') AND k.TSK_DELETED = 'N') AS DECIMAL(18,0)) AS QTY_TASKS,
       CAST((SELECT COUNT(*) FROM TMT_TASKS k
              WHERE k.TSK_USER_ID = u.USR_ID AND k.TSK_OWNER_ID = a.TTU_OWNER_ID
                AND k.TSK_DEPOT_ID = a.TTU_DEPOT_ID AND k.TSK_STATE IN ('PE', 'AC') AND k.TSK_DELETED = 'N') AS DECIMAL(18,0)) AS TOTAL_QTY_TASKS
  FROM TMT_TASKTYPES_USERS a
  JOIN TSC_USERS u ON u.USR_ID = a.TTU_USER_ID
  JOIN TMT_TASK_TYPES t ON t.TTT_ID = a.TTU_TASKTYPE_ID
 WHERE a.TTU_DELETED = 'N';
