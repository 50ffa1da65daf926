-- VMT_KPI_DEPOTS_VO1 (003 SWMain indicators panel): the indicators of an owner and depot with their current
-- and target values, image, detail query, and the name and colour of their rating scale.
CREATE OR REPLACE VIEW VMT_KPI_DEPOTS_VO1 AS
SELECT d.KPID_ID, d.KPID_OWNER_ID, d.KPID_DEPOT_ID, k.KPI_NAME, k.KPI_IMAGE, k.KPI_SQL_BASE,
       d.KPID_CURRENT_VALUE, d.KPID_TARGET_VALUE, y.RTYP_NAME, y.RTYP_COLOR_ARGB
FROM TMT_KPI_DEPOTS d
JOIN TMT_KPIS k ON k.KPI_ID = d.KPID_KPI_ID AND k.KPI_DELETED = 'N'
LEFT JOIN TMT_RATING_TYPES y ON y.RTYP_ID = d.KPID_RATING_TYPE_ID
WHERE d.KPID_DELETED = 'N';
