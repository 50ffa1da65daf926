-- TMT_RESTRICTION_OPERATORS: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_RESTRICTION_OPERATORS (
    ROP_ID bigint NOT NULL,
    ROP_NAME varchar(200),
    ROP_ALIAS varchar(200),
    ROP_HASOPERAND varchar(200),
    ROP_STATE varchar(2),
    ROP_CREATED_BY varchar(50),
    ROP_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    ROP_MODIFIED_BY varchar(50),
    ROP_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    ROP_VERSION bigint NOT NULL DEFAULT 1,
    ROP_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (ROP_ID)
);
