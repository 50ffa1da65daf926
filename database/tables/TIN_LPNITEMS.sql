-- TIN_LPNITEMS: the item lines an LPN holds; available = LPI_QTY - LPI_QTY_BOOKING. Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TIN_LPNITEMS (
    LPI_ID bigint NOT NULL AUTO_INCREMENT,
    LPI_LPN_ID bigint NOT NULL,
    LPI_ITEM_ID bigint NOT NULL,
    LPI_UOM_ID bigint,
    LPI_QTY decimal(18,6) NOT NULL DEFAULT 0,
    LPI_QTY_BOOKING decimal(18,6) NOT NULL DEFAULT 0,
    LPI_QA_STATE_ID bigint,
    LPI_LOT varchar(50),
    LPI_SERIAL varchar(50),
    LPI_EXPIRY_DATE datetime,
    LPI_CREATED_DATE datetime,
    LPI_INBOUND_DATE datetime,
    LPI_WEIGHT decimal(18,6),
    LPI_CREATED_BY varchar(50),
    LPI_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    LPI_MODIFIED_BY varchar(50),
    LPI_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    LPI_VERSION bigint NOT NULL DEFAULT 1,
    LPI_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (LPI_ID),
    KEY IX_TIN_LPNITEMS_LPN_ID (LPI_LPN_ID)
);
