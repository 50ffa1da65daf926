-- Ids that 006 SWMAINTENANCE (MaintenanceContext) draws from TMT_RULES_SEQ.NEXTVAL; it starts above the seed rows' ids.
CREATE SEQUENCE TMT_RULES_SEQ START WITH 1000 INCREMENT BY 1 NOCACHE;
