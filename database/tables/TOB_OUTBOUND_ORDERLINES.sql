-- TOB_OUTBOUND_ORDERLINES: the lines of the outbound orders: item, unit, ordered, booked, picked, packed and
-- delivered quantity, price and taxes, reference, value and state (010 outbound reports; 009 order editor,
-- whose model maps OOL_OUTORDER_ID to OOL_ORDER_ID and OOL_QTY_BOOKED to OOL_QTY_BOOKING).
-- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_OUTBOUND_ORDERLINES (
    OOL_ID bigint NOT NULL AUTO_INCREMENT,
    OOL_ORDER_ID bigint NOT NULL,
    OOL_ITEM_ID bigint NOT NULL,
    OOL_UOM_ID bigint NOT NULL,
    OOL_PACKAGING varchar(20),
    OOL_QTY decimal(18,6) NOT NULL,
    OOL_QTY_CS decimal(18,6),
    OOL_QTY_BOOKING decimal(18,6) DEFAULT 0,
    OOL_QTY_PICKED decimal(18,6) DEFAULT 0,
    OOL_QTY_PACKED decimal(18,6) DEFAULT 0,
    OOL_QTY_DELIVERY decimal(18,6) DEFAULT 0,
    OOL_PRICE decimal(18,6),
    OOL_TAXES decimal(18,6),
    OOL_PRICETAX decimal(18,6),
    OOL_REFERENCE varchar(100),
    OOL_VALUE decimal(18,6),
    OOL_ENABLED varchar(1) DEFAULT 'Y',
    OOL_STATE varchar(5) DEFAULT 'AC',
    OOL_CREATED_BY varchar(50),
    OOL_CREATED_ON datetime DEFAULT CURRENT_TIMESTAMP,
    OOL_MODIFIED_BY varchar(50),
    OOL_MODIFIED_ON datetime DEFAULT CURRENT_TIMESTAMP,
    OOL_VERSION bigint DEFAULT 1,
    OOL_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (OOL_ID),
    KEY IX_TOB_OUTBOUND_ORDERLINES_ORDER (OOL_ORDER_ID)
);
