-- TMT_STRATEGIES: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_STRATEGIES (
    STR_ID bigint NOT NULL,
    STR_NAME varchar(200),
    STR_DESCRIPTION varchar(200),
    STR_OWNER_ID bigint NOT NULL,
    STR_DEPOT_ID bigint NOT NULL,
    STR_TASK_TYPE_ID bigint NOT NULL,
    STR_STATE varchar(2),
    STR_CREATED_BY varchar(50),
    STR_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    SRT_MODIFIED_BY varchar(50),
    STR_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    STR_VERSION bigint NOT NULL DEFAULT 1,
    STR_DELETED varchar(1) DEFAULT 'N',
    STR_MODIFIED_BY varchar(50),
    PRIMARY KEY (STR_ID)
);
