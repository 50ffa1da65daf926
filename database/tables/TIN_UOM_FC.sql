-- TIN_UOM_FC: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TIN_UOM_FC (
    UFC_ID bigint NOT NULL,
    UFC_UOM_FROM_ID bigint NOT NULL,
    UFC_UOM_TO_ID bigint NOT NULL,
    UFC_FACTOR decimal(18,4) NOT NULL,
    UFC_DELETED varchar(1) DEFAULT 'N',
    UFC_CREATED_BY varchar(50),
    UFC_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    UFC_MODIFIED_BY varchar(50),
    UFC_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    UFC_VERSION bigint NOT NULL DEFAULT 1,
    PRIMARY KEY (UFC_ID)
);
