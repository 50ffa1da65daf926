-- TLY_PLATFORMS_AREAS: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TLY_PLATFORMS_AREAS (
    PTA_ID bigint NOT NULL,
    PTA_CODE varchar(200),
    PTA_DESCRIPTION varchar(200),
    PTA_DEPOT_ID bigint NOT NULL,
    PTA_STATE varchar(2),
    PTA_CREATED_BY varchar(50),
    PTA_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PTA_MODIFIED_BY varchar(50),
    PTA_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PTA_VERSION bigint NOT NULL DEFAULT 1,
    PTA_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (PTA_ID)
);
