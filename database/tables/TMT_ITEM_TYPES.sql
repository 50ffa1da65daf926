-- TMT_ITEM_TYPES: an owner's item types, with what each asks for on receipt (lot, expiry, serial ...). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_ITEM_TYPES (
    ITT_ID bigint NOT NULL AUTO_INCREMENT,
    ITT_CODE varchar(20),
    ITT_DESCRIPTION varchar(100),
    ITT_OWNER_ID bigint NOT NULL,
    ITT_STATE varchar(1) DEFAULT 'A',
    ITT_CREATED_DATE varchar(1) DEFAULT 'N',
    ITT_LOT varchar(1) DEFAULT 'N',
    ITT_EXPIRY_DATE varchar(1) DEFAULT 'N',
    ITT_SERIAL varchar(1) DEFAULT 'N',
    ITT_WEIGHING varchar(1) DEFAULT 'N',
    ITT_ITEM_OUTBOUND_SERIAL varchar(1) DEFAULT 'N',
    ITT_CREATED_BY varchar(50),
    ITT_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    ITT_MODIFIED_BY varchar(50),
    ITT_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    ITT_VERSION bigint NOT NULL DEFAULT 1,
    ITT_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (ITT_ID)
);
