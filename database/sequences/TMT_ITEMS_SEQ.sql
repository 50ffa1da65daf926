-- Ids of TMT_ITEMS (004 ContextMaintenance reads TMT_ITEMS_SEQ.NEXTVAL); it starts above the seed rows' ids.
CREATE SEQUENCE TMT_ITEMS_SEQ START WITH 1000 INCREMENT BY 1 NOCACHE;
