-- VMT_CASES_VO1: view of ContextMaintenance (004 PrivaTo): TMT_CASES with the names of what it refers to.
CREATE OR REPLACE VIEW VMT_CASES_VO1 AS
SELECT a0.CSE_ID,
       a0.CSE_CODE,
       a0.CSE_DESCRIPTION,
       a0.CSE_WIDTH,
       a0.CSE_HEIGHT,
       a0.CSE_DEPTH,
       a0.CSE_VOLUME
FROM TMT_CASES a0
 WHERE a0.CSE_DELETED = 'N';
