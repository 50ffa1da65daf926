-- TIN_REPLENISH_LOCATIONS: the rack positions an item is replenished in, with the stock kept there between a minimum and a maximum (006 item master, item location import). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TIN_REPLENISH_LOCATIONS (
    RPL_ID bigint NOT NULL AUTO_INCREMENT,
    RPL_OWNER_ID bigint NOT NULL,
    RPL_DEPOT_ID bigint NOT NULL,
    RPL_LOCATION_ID bigint NOT NULL,
    RPL_ITEM_ID bigint NOT NULL,
    RPL_STOCK_MIN decimal(18,4) NOT NULL DEFAULT 0,
    RPL_STOCK_MAX decimal(18,4) NOT NULL DEFAULT 0,
    RPL_CREATED_BY varchar(50),
    RPL_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    RPL_MODIFIED_BY varchar(50),
    RPL_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    RPL_VERSION bigint NOT NULL DEFAULT 1,
    RPL_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (RPL_ID)
);
