-- TMT_UOM_TYPES: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_UOM_TYPES (
    UOT_DELETED varchar(1) DEFAULT 'N',
    UOT_ID bigint NOT NULL,
    UOT_NAME varchar(200),
    UOT_CREATED_BY varchar(50),
    UOT_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    UOT_MODIFIED_BY varchar(50),
    UOT_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    UOT_VERSION bigint NOT NULL DEFAULT 1,
    PRIMARY KEY (UOT_ID)
);
