-- VMT_CASES_VO1: view of ContextMaintenance (004 PrivaTo): TMT_CASES with the names of what it refers to.
CREATE OR REPLACE VIEW VMT_CASES_VO1 AS
SELECT a0.CSE_ID,
       a0.CSE_CODE,
       a0.CSE_DESCRIPTION,
       a0.CSE_WIDTH,
       a0.CSE_HEIGHT,
       a0.CSE_DEPTH,
       a0.CSE_VOLUME,
       a0.CSE_TYPE,
       a0.CSE_UOM_ID,
       a0.CSE_SEQUENCE,
       a0.CSE_OWNER_ID,
       a0.CSE_DEPOT_ID,
       a0.CSE_STATE,
       a1.UOM_CODE,
       a1.UOM_DESCRIPTION,
       a1.UOM_STATE
FROM TMT_CASES a0
LEFT JOIN TIN_UOMS a1 ON a1.UOM_ID = a0.CSE_UOM_ID
 WHERE a0.CSE_DELETED = 'N';
