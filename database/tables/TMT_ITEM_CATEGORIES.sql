-- TMT_ITEM_CATEGORIES: the category tree of an owner's items in a depot (ITC_ROOT_ID: the parent category), with the
-- item data a category asks for (lot, serial, manufacture and expiry date, weighing, outbound serial: 'Y'/'N'). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_ITEM_CATEGORIES (
    ITC_ID bigint NOT NULL AUTO_INCREMENT,
    ITC_OWNER_ID bigint NOT NULL,
    ITC_DEPOT_ID bigint NOT NULL,
    ITC_CODE varchar(20),
    ITC_NAME varchar(100),
    ITC_DESCRIPTION varchar(200),
    ITC_ROOT_ID bigint,
    ITC_RSNI varchar(1) DEFAULT 'N',
    ITC_ITEM_LOT varchar(1) DEFAULT 'N',
    ITC_ITEM_SERIAL varchar(1) DEFAULT 'N',
    ITC_ITEM_CREATED_DATE varchar(1) DEFAULT 'N',
    ITC_ITEM_EXPIRY_DATE varchar(1) DEFAULT 'N',
    ITC_ITEM_WEIGHING varchar(1) DEFAULT 'N',
    ITC_ITEM_OUTBOUND_SERIAL varchar(1) DEFAULT 'N',
    ITC_CREATED_BY varchar(50),
    ITC_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    ITC_MODIFIED_BY varchar(50),
    ITC_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    ITC_VERSION bigint NOT NULL DEFAULT 1,
    ITC_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (ITC_ID)
);
