-- TOB_STRATEGY_LINES: the lines of an outbound strategy: a task strategy (TMT_STRATEGIES) in order, valid between two dates. Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_STRATEGY_LINES (
    SST_ID bigint NOT NULL,
    SST_STRATEGY_ID bigint NOT NULL,
    SST_LINE_ID bigint NOT NULL,
    SST_SEQUENCE bigint NOT NULL DEFAULT 0,
    SST_FROM datetime,
    SST_TO datetime,
    SST_CREATED_BY varchar(50),
    SST_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    SST_MODIFIED_BY varchar(50),
    SST_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    SST_VERSION bigint NOT NULL DEFAULT 1,
    SST_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (SST_ID)
);
