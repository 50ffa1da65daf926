-- TMT_OUTBOUND_TYPES: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_OUTBOUND_TYPES (
    OBT_CODE varchar(200),
    OBT_CODE2 varchar(200),
    OBT_DESCRIPTION varchar(200),
    OBT_STATE varchar(2),
    OBT_ID bigint NOT NULL,
    OBT_DEPOT_ID bigint NOT NULL,
    OBT_OWNER_ID bigint NOT NULL,
    OBT_CREATED_BY varchar(50),
    OBT_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    OBT_MODIFIED_BY varchar(50),
    OBT_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    OBT_VERSION bigint NOT NULL DEFAULT 1,
    OBT_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (OBT_ID)
);
