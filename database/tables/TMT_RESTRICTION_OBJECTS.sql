-- TMT_RESTRICTION_OBJECTS: objects (tables) of the restriction engine per task type. 006 SWMAINTENANCE keys it by RSO_ID;
-- 004 PrivaTo's model names the same key ROB_ID, a column computed from RSO_ID. Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_RESTRICTION_OBJECTS (
    RSO_ID bigint NOT NULL,
    ROB_ID bigint AS (RSO_ID) PERSISTENT,
    RSO_NAME varchar(200),
    RSO_ALIAS varchar(200),
    RSO_DESCRIPTION varchar(400),
    RSO_TASK_TYPE_ID bigint,
    RSO_STATE varchar(2),
    RSO_CREATED_BY varchar(50),
    RSO_CREATED_ON datetime DEFAULT CURRENT_TIMESTAMP,
    RSO_MODIFIED_BY varchar(50),
    RSO_MODIFIED_ON datetime DEFAULT CURRENT_TIMESTAMP,
    RSO_VERSION bigint NOT NULL DEFAULT 1,
    RSO_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (RSO_ID)
);
