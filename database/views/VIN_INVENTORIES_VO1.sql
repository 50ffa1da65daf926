-- VIN_INVENTORIES_VO1: the physical inventories with their deleted mark (QueryTinInventories, 002, shows the
-- deleted ones only under View > ShowDeleted).
CREATE OR REPLACE VIEW VIN_INVENTORIES_VO1 AS
SELECT i.INVT_ID, i.INVT_NAME, i.INVT_OWNER_ID, i.INVT_DEPOT_ID, i.INVT_STATE, i.INVT_COUNTS,
       i.INVT_DATE_START, i.INVT_DATE_END, i.INVT_NOTES, i.INVT_DELETED
  FROM TIN_INVENTORIES i;
