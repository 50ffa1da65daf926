-- TIN_INVENTORY_HISTORY: the stock of each item per owner, depot and day, with the unit volume in
-- cubic metres that day (010 volume reports through VIN_INTENTORY_HISTORY_VOLUME_V1/V2). -- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TIN_INVENTORY_HISTORY (
    LIH_ID bigint NOT NULL AUTO_INCREMENT,
    LIH_OWNER_ID bigint NOT NULL,
    LIH_DEPOT_ID bigint NOT NULL,
    LIH_DATE datetime NOT NULL,
    LIH_ITEM_ID bigint NOT NULL,
    LIH_QTY decimal(18,6) NOT NULL,
    LIH_PRICE decimal(18,6) NOT NULL DEFAULT 0,
    LIH_VOLUME decimal(18,6) NOT NULL DEFAULT 0,
    PRIMARY KEY (LIH_ID),
    KEY IX_TIN_INVENTORY_HISTORY_DATE (LIH_OWNER_ID, LIH_DEPOT_ID, LIH_DATE)
);
