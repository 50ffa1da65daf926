-- TLY_RACK_TYPES: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TLY_RACK_TYPES (
    RCT_ID bigint NOT NULL,
    RCT_CODE varchar(200),
    RCT_DESCRIPTION varchar(200),
    RCT_STATE varchar(2),
    RCT_CREATED_BY varchar(50),
    RCT_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    RCT_MODIFIED_BY varchar(50),
    RCT_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    RCT_VERSION bigint NOT NULL DEFAULT 1,
    RCT_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (RCT_ID)
);
