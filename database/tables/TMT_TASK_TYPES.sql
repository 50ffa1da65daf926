-- TMT_TASK_TYPES: the kinds of warehouse task (010 user-task reports). -- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_TASK_TYPES (
    TTT_ID bigint NOT NULL AUTO_INCREMENT,
    TTT_CODE varchar(20),
    TTT_NAME varchar(100),
    TTT_STATE varchar(1) DEFAULT 'A',
    TTT_CREATED_BY varchar(50),
    TTT_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    TTT_MODIFIED_BY varchar(50),
    TTT_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    TTT_VERSION bigint NOT NULL DEFAULT 1,
    TTT_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (TTT_ID)
);
