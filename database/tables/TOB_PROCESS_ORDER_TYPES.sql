-- TOB_PROCESS_ORDER_TYPES: the kinds of process order of an owner and depot: whether it splits, packs and allocates stage locations. Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_PROCESS_ORDER_TYPES (
    POT_ID bigint NOT NULL AUTO_INCREMENT,
    POT_OWNER_ID bigint NOT NULL,
    POT_DEPOT_ID bigint NOT NULL,
    POT_CODE varchar(20),
    POT_NAME varchar(100),
    POT_DESCRIPTION varchar(200),
    POT_SPLIT varchar(1) DEFAULT 'N',
    POT_PACKING varchar(1) DEFAULT 'N',
    POT_STAGE_ALLOCATION varchar(1) DEFAULT 'N',
    POT_CREATED_BY varchar(50),
    POT_CREATED_ON datetime DEFAULT CURRENT_TIMESTAMP,
    POT_MODIFIED_BY varchar(50),
    POT_MODIFIED_ON datetime DEFAULT CURRENT_TIMESTAMP,
    POT_VERSION bigint NOT NULL DEFAULT 1,
    POT_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (POT_ID)
);
