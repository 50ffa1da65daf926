-- VMT_ITEMS_VO3: view of ContextMaintenance (004 PrivaTo): TMT_ITEMS with the names of what it refers to.
CREATE OR REPLACE VIEW VMT_ITEMS_VO3 AS
SELECT a0.MAI_ID,
       a0.MAI_SKU,
       a0.MAI_DESCRIPTION,
       a0.MAI_OWNER_ID
FROM TMT_ITEMS a0
 WHERE a0.MAI_DELETED = 'N';
