-- Ids of TMT_CASES (004 ContextMaintenance reads TMT_CASES_SEQ.NEXTVAL); it starts above the seed rows' ids.
CREATE SEQUENCE TMT_CASES_SEQ START WITH 1000 INCREMENT BY 1 NOCACHE;
