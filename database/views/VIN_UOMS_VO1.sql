-- VIN_UOMS_VO1: view of ContextMaintenance (004 PrivaTo): TIN_UOMS with the names of what it refers to.
CREATE OR REPLACE VIEW VIN_UOMS_VO1 AS
SELECT a0.UOM_ID,
       a0.UOM_CODE,
       a0.UOM_DESCRIPTION,
       a0.UOM_OWNER_ID,
       a0.UOM_STATE,
       a0.UOM_TYPE_ID,
       a1.UOT_NAME
FROM TIN_UOMS a0
LEFT JOIN TMT_UOM_TYPES a1 ON a1.UOT_ID = a0.UOM_TYPE_ID
 WHERE a0.UOM_DELETED = 'N';
