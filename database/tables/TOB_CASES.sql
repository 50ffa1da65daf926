-- TOB_CASES: the cases closed at the end of a picking task (PK_PICKING.SP_CLOSELPN_PICKINGTASK2) with the order and item
-- they hold and the LPN picked into, if any; a packing slip takes its order's (010 PackingForm through VOB_PACKING_VO1). -- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_CASES (
    CSE_ID bigint NOT NULL AUTO_INCREMENT,
    CSE_LPN_ID bigint,
    CSE_ORDER_ID bigint NOT NULL,
    CSE_ITEM_ID bigint NOT NULL,
    CSE_QTY decimal(18,6) NOT NULL,
    CSE_PACKING_SLIP_ID bigint,
    CSE_CLOSING_DATE datetime,
    CSE_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (CSE_ID)
);
