-- VMT_DEPOTS_VO1: view of ContextMaintenance (004 PrivaTo): TMT_DEPOTS with the names of what it refers to.
CREATE OR REPLACE VIEW VMT_DEPOTS_VO1 AS
SELECT a0.DPT_ID,
       a0.DPT_CODE,
       a0.DPT_NAME,
       a0.DPT_STATE,
       a0.DPT_PLANT_ID,
       a1.PLT_NAME,
       a1.PLT_STATE
FROM TMT_DEPOTS a0
LEFT JOIN TMT_PLANTS a1 ON a1.PLT_ID = a0.DPT_PLANT_ID
 WHERE a0.DPT_DELETED = 'N';
