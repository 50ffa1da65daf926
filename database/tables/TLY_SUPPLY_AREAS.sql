-- TLY_SUPPLY_AREAS: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TLY_SUPPLY_AREAS (
    RPA_ID bigint NOT NULL,
    RPA_NAME varchar(200),
    RPA_SECTION_ID bigint NOT NULL,
    RPA_STATE varchar(2),
    RPA_CREATED_BY varchar(50),
    RPA_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    RPA_MODIFIED_BY varchar(50),
    RPA_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    RPA_VERSION bigint NOT NULL DEFAULT 1,
    RPA_DELETED varchar(1) DEFAULT 'N',
    RPA_CODE varchar(200),
    RPA_PARTIAL_ALLOCATED varchar(200),
    RPA_STRATEGY_ID bigint,
    PRIMARY KEY (RPA_ID)
);
