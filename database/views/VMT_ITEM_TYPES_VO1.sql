-- VMT_ITEM_TYPES_VO1: view of ContextMaintenance (004 PrivaTo): TMT_ITEM_TYPES with the names of what it refers to.
CREATE OR REPLACE VIEW VMT_ITEM_TYPES_VO1 AS
SELECT a0.ITT_ID,
       a0.ITT_CODE,
       a0.ITT_DESCRIPTION,
       a0.ITT_OWNER_ID,
       a0.ITT_STATE
FROM TMT_ITEM_TYPES a0
 WHERE a0.ITT_DELETED = 'N';
