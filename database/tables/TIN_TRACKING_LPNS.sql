-- TIN_TRACKING_LPNS: every quantity movement of an LPN item (+ in, - out) with its reason, document
-- and source/destination (010 material transactions and inventory at a date). -- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TIN_TRACKING_LPNS (
    TRL_ID bigint NOT NULL AUTO_INCREMENT,
    TRL_OWNER_ID bigint NOT NULL,
    TRL_DEPOT_ID bigint NOT NULL,
    TRL_LPN_ID bigint NOT NULL,
    TRL_LPNITEM_ID bigint NOT NULL,
    TRL_DATE_TRACKING datetime NOT NULL,
    TRL_QTY decimal(18,6) NOT NULL,
    TRL_REASON varchar(20),
    TRL_DOCUMENT varchar(50),
    TRL_TASK varchar(50),
    TRL_SRC_LPN_CODE varchar(50),
    TRL_SRC_LOCATION varchar(50),
    TRL_DST_LPN_CODE varchar(50),
    TRL_DST_LOCATION varchar(50),
    TRL_QUALITY_STATE_ID bigint NOT NULL DEFAULT 0,
    TRL_NOTES varchar(200),
    TRL_CREATED_BY varchar(50),
    TRL_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PRIMARY KEY (TRL_ID),
    KEY IX_TIN_TRACKING_LPNS_OWNER (TRL_OWNER_ID, TRL_DEPOT_ID, TRL_DATE_TRACKING)
);
