-- TMT_INCIDENT_TYPES: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_INCIDENT_TYPES (
    TIT_ID bigint NOT NULL,
    TIT_DEPOT_ID bigint NOT NULL,
    TIT_NAME varchar(200),
    TIT_OWNER_ID bigint NOT NULL,
    TIT_PRIORITY bigint NOT NULL,
    TIT_STATE varchar(2),
    TIT_TASKTYPE_ID bigint NOT NULL,
    TIT_CREATED_BY varchar(50),
    TIT_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    TIT_MODIFIED_BY varchar(50),
    TIT_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    TIT_VERSION bigint NOT NULL DEFAULT 1,
    TIT_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (TIT_ID)
);
