-- TLY_INPUT_AREAS: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TLY_INPUT_AREAS (
    INA_CREATED_BY varchar(50),
    INA_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    INA_DELETED varchar(1) DEFAULT 'N',
    INA_ID bigint NOT NULL,
    INA_MODIFIED_BY varchar(50),
    INA_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    INA_NAME varchar(200),
    INA_SECTION_ID bigint NOT NULL,
    INA_STATE varchar(2),
    INA_VERSION bigint NOT NULL DEFAULT 1,
    PRIMARY KEY (INA_ID)
);
