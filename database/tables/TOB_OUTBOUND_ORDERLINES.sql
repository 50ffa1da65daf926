-- TOB_OUTBOUND_ORDERLINES: the lines of the outbound orders: item, unit, ordered, booked, picked and
-- delivered quantity, price and taxes (010 outbound reports). -- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_OUTBOUND_ORDERLINES (
    OOL_ID bigint NOT NULL AUTO_INCREMENT,
    OOL_ORDER_ID bigint NOT NULL,
    OOL_ITEM_ID bigint NOT NULL,
    OOL_UOM_ID bigint NOT NULL,
    OOL_QTY decimal(18,6) NOT NULL,
    OOL_QTY_BOOKING decimal(18,6) NOT NULL DEFAULT 0,
    OOL_QTY_PICKED decimal(18,6) NOT NULL DEFAULT 0,
    OOL_QTY_DELIVERY decimal(18,6) NOT NULL DEFAULT 0,
    OOL_PRICE decimal(18,6),
    OOL_TAXES decimal(18,6),
    OOL_PRICETAX decimal(18,6),
    OOL_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (OOL_ID)
);
