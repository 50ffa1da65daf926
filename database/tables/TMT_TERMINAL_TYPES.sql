-- TMT_TERMINAL_TYPES: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_TERMINAL_TYPES (
    TTT_ID bigint NOT NULL,
    TTT_CODE varchar(200),
    TTT_NAME varchar(200),
    TTT_STATE varchar(2),
    TTT_CREATED_BY varchar(50),
    TTT_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    TTT_MODIFIED_BY varchar(50),
    TTT_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    TTT_VERSION bigint NOT NULL DEFAULT 1,
    TTT_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (TTT_ID)
);
