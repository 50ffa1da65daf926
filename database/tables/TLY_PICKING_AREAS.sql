-- TLY_PICKING_AREAS: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TLY_PICKING_AREAS (
    PKA_CODE varchar(200),
    PKA_ID bigint NOT NULL,
    PKA_NAME varchar(200),
    PKA_SECOND_ROUND varchar(200),
    PKA_SECTION_ID bigint NOT NULL,
    PKA_STATE varchar(2),
    PKA_CREATED_BY varchar(50),
    PKA_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PKA_MODIFIED_BY varchar(50),
    PKA_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PKA_VERSION bigint NOT NULL DEFAULT 1,
    PKA_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (PKA_ID)
);
