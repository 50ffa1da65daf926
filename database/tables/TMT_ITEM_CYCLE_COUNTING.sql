-- TMT_ITEM_CYCLE_COUNTING: the cycle counts scheduled for an item: how often (a scheduler frequency and interval), between two dates, by which user task, and whether to alert (006 item master).
CREATE TABLE TMT_ITEM_CYCLE_COUNTING (
    ICC_ID bigint NOT NULL AUTO_INCREMENT,
    ICC_ITEM_ID bigint NOT NULL,
    ICC_FRECUENCY varchar(20) NOT NULL,
    ICC_INTERVAL bigint NOT NULL DEFAULT 1,
    ICC_START_DATE datetime NOT NULL,
    ICC_END_DATE datetime NOT NULL,
    ICC_USERTASK varchar(50),
    ICC_ALERT varchar(1) DEFAULT 'N',
    ICC_CREATED_BY varchar(50),
    ICC_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    ICC_MODIFIED_BY varchar(50),
    ICC_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    ICC_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (ICC_ID)
);
