-- TOB_WAYBILLS_SEQ: ids of new waybills and of their lines (TobWayBillsDao.GetUID).
CREATE SEQUENCE TOB_WAYBILLS_SEQ START WITH 1000 INCREMENT BY 1;
