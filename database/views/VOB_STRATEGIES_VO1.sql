-- VOB_STRATEGIES_VO1: the outbound strategies (TOB_STRATEGIES) not deleted. 006 SWMAINTENANCE reads all these columns;
-- 004 PrivaTo's ContextMaintenance maps STR_ID and STR_NAME.
CREATE OR REPLACE VIEW VOB_STRATEGIES_VO1 AS
SELECT a0.STR_ID,
       a0.STR_NAME,
       a0.STR_DESCRIPTION,
       a0.STR_OWNER_ID,
       a0.STR_DEPOT_ID,
       a0.STR_STATE,
       a0.STR_DEFAULT
FROM TOB_STRATEGIES a0
 WHERE a0.STR_DELETED = 'N';
