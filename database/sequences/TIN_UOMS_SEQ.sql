-- Ids of TIN_UOMS (004 ContextMaintenance reads TIN_UOMS_SEQ.NEXTVAL); it starts above the seed rows' ids.
CREATE SEQUENCE TIN_UOMS_SEQ START WITH 1000 INCREMENT BY 1 NOCACHE;
