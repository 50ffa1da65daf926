-- VMT_QUALITY_STATES_VO1: the quality states (TMT_QA_STATES) not deleted, with the name of their type
-- (a type is a state of VMT_QA_STATE_TYPES_VO1); read by 004 ContextMaintenance and 006 MaintenanceContext.
CREATE OR REPLACE VIEW VMT_QUALITY_STATES_VO1 AS
SELECT a0.QST_ID,
       a0.QST_OWNER_ID,
       a0.QST_DEPOT_ID,
       a0.QST_QA_TYPE_CODE,
       a0.QST_CODE,
       a0.QST_NAME,
       a0.QST_ENABLED,
       t.QST_NAME AS QA_STATE_TYPE_NAME
FROM TMT_QA_STATES a0
LEFT JOIN TMT_QA_STATES t ON CAST(t.QST_ID AS CHAR) = a0.QST_QA_TYPE_CODE
 WHERE a0.QST_DELETED = 'N';
