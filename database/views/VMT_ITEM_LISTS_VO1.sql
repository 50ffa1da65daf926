-- VMT_ITEM_LISTS_VO1: the item lists (TMT_ITEM_LISTS) not deleted, with the number of their live values (QYT_VALUES);
-- read by 004 ContextMaintenance and 006 MaintenanceContext.
CREATE OR REPLACE VIEW VMT_ITEM_LISTS_VO1 AS
SELECT a0.ILS_ID,
       a0.ILS_OWNER_ID,
       a0.ILS_DEPOT_ID,
       a0.ILS_CODE,
       a0.ILS_NAME,
       a0.ILS_STATE,
       CAST((SELECT COUNT(*) FROM TMT_ITEMLIST_VALUES v WHERE v.ILV_LIST_ID = a0.ILS_ID AND v.ILV_DELETED = 'N') AS DECIMAL(18,0)) AS QYT_VALUES
FROM TMT_ITEM_LISTS a0
 WHERE a0.ILS_DELETED = 'N';
