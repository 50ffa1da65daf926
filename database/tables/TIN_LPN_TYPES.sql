-- TIN_LPN_TYPES: the kinds of LPN (license plate) a depot uses (ContextInventory, 002). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TIN_LPN_TYPES (
    LPT_CODE varchar(20) NOT NULL,
    LPT_DESCRIPTION varchar(100),
    LPT_STATE varchar(1) DEFAULT 'A',
    LPT_CREATED_BY varchar(50),
    LPT_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    LPT_MODIFIED_BY varchar(50),
    LPT_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    LPT_VERSION bigint NOT NULL DEFAULT 1,
    LPT_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (LPT_CODE)
);
