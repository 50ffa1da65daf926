-- VLY_LANES_VO1: view of ContextMaintenance (004 PrivaTo): TLY_LANES with the names of what it refers to.
CREATE OR REPLACE VIEW VLY_LANES_VO1 AS
SELECT a0.LAN_ID,
       a0.LAN_CODE,
       a0.LAN_DESCRIPTION,
       a0.LAN_SECTION_ID,
       a0.LAN_STATE,
       a0.LAN_DELETED,
       a0.LAN_TYPE,
       a0.LAN_ORDER,
       a1.SEC_CODE,
       a1.SEC_DESCRIPTION,
       a1.SEC_TYPE,
       a1.SEC_ORDER,
       a1.SEC_STATE,
       a1.SEC_DELETED,
       a2.DPT_ID,
       a2.DPT_CODE,
       a2.DPT_NAME,
       a2.DPT_STATE,
       a2.DPT_DELETED
FROM TLY_LANES a0
LEFT JOIN TLY_SECTIONS a1 ON a1.SEC_ID = a0.LAN_SECTION_ID
LEFT JOIN TMT_DEPOTS a2 ON a2.DPT_ID = a1.SEC_DEPOT_ID
 WHERE a0.LAN_DELETED = 'N';
