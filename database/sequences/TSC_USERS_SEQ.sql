-- Ids of TSC_USERS (004 ContextMaintenance reads TSC_USERS_SEQ.NEXTVAL); it starts above the seed rows' ids.
CREATE SEQUENCE TSC_USERS_SEQ START WITH 1000 INCREMENT BY 1 NOCACHE;
