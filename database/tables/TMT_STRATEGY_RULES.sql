-- TMT_STRATEGY_RULES: the rules of a task strategy (TMT_STRATEGIES), in order, each valid between two dates. Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_STRATEGY_RULES (
    SRL_ID bigint NOT NULL,
    SRL_STRATEGY_ID bigint NOT NULL,
    SRL_RULE_ID bigint NOT NULL,
    SRL_SEQUENCE bigint NOT NULL DEFAULT 0,
    SRL_FROM datetime,
    SRL_TO datetime,
    SRL_CREATED_BY varchar(50),
    SRL_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    SRL_MODIFIED_BY varchar(50),
    SRL_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    SRL_VERSION bigint NOT NULL DEFAULT 1,
    SRL_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (SRL_ID)
);
