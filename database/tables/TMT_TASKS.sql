-- TMT_TASKS: the warehouse tasks handed to the users (010 user-task reports). -- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_TASKS (
    TSK_ID bigint NOT NULL AUTO_INCREMENT,
    TSK_OWNER_ID bigint NOT NULL,
    TSK_DEPOT_ID bigint NOT NULL,
    TSK_TYPE_ID bigint NOT NULL,
    TSK_USER_ID bigint,
    TSK_STATE varchar(2) NOT NULL,
    TSK_PRIORITY bigint NOT NULL DEFAULT 0,
    TSK_ENABLED_DATE datetime,
    TSK_END_DATE datetime,
    TSK_TOTAL decimal(18,6),
    TSK_PROGRESS decimal(18,6),
    TSK_CREATED_BY varchar(50),
    TSK_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    TSK_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (TSK_ID)
);
