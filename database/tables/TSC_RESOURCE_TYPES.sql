-- TSC_RESOURCE_TYPES: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TSC_RESOURCE_TYPES (
    RST_ID bigint NOT NULL,
    RST_NAME varchar(200),
    PRIMARY KEY (RST_ID)
);
