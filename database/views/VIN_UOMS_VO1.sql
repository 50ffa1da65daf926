-- VIN_UOMS_VO1: view of ContextMaintenance (004 PrivaTo): TIN_UOMS with the names of what it refers to.
CREATE OR REPLACE VIEW VIN_UOMS_VO1 AS
SELECT a0.UOM_ID,
       a0.UOM_CODE,
       a0.UOM_DESCRIPTION,
       a0.UOM_OWNER_ID,
       a0.UOM_STATE
FROM TIN_UOMS a0
 WHERE a0.UOM_DELETED = 'N';
