-- Ids of TLY_LANES (004 ContextMaintenance reads TLY_LANES_SEQ.NEXTVAL); it starts above the seed rows' ids.
CREATE SEQUENCE TLY_LANES_SEQ START WITH 1000 INCREMENT BY 1 NOCACHE;
