-- VMT_ITEM_LISTS_VO1: view of ContextMaintenance (004 PrivaTo): TMT_ITEM_LISTS with the names of what it refers to.
CREATE OR REPLACE VIEW VMT_ITEM_LISTS_VO1 AS
SELECT a0.ILS_ID,
       a0.ILS_OWNER_ID,
       a0.ILS_DEPOT_ID,
       a0.ILS_CODE,
       a0.ILS_NAME,
       a0.ILS_STATE
FROM TMT_ITEM_LISTS a0
 WHERE a0.ILS_DELETED = 'N';
