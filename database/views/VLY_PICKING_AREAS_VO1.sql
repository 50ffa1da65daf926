-- VLY_PICKING_AREAS_VO1: the live picking areas with their section and the section's depot
-- (PKA_DEPOT_ID), for the picking area searches of 004.
CREATE OR REPLACE VIEW VLY_PICKING_AREAS_VO1 AS
SELECT a0.PKA_ID,
       a0.PKA_CODE,
       a0.PKA_NAME,
       a0.PKA_SECTION_ID,
       a0.PKA_SECOND_ROUND,
       a0.PKA_STATE,
       a1.SEC_DEPOT_ID AS PKA_DEPOT_ID
FROM TLY_PICKING_AREAS a0
LEFT JOIN TLY_SECTIONS a1 ON a1.SEC_ID = a0.PKA_SECTION_ID
WHERE a0.PKA_DELETED = 'N';
