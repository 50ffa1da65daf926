-- TMT_RATING_TASKS: how a task type is rated in an owner and depot between two dates (006 rating tasks): a
-- number of open tasks from RTSK_MIN_VALUE to RTSK_MAX_VALUE scores from RTSK_MIN_VALUE_SCORE to
-- RTSK_MAX_VALUE_SCORE on the scale RTSK_RATING_TYPE_ID.
CREATE TABLE TMT_RATING_TASKS (
    RTSK_ID bigint NOT NULL AUTO_INCREMENT,
    RTSK_OWNER_ID bigint NOT NULL,
    RTSK_DEPOT_ID bigint NOT NULL,
    RTSK_TASK_TYPE_ID bigint NOT NULL,
    RTSK_RATING_TYPE_ID bigint NOT NULL,
    RTSK_DATE_FROM datetime,
    RTSK_DATE_TO datetime,
    RTSK_EACH_QTY bigint,
    RTSK_MIN_VALUE bigint,
    RTSK_MIN_VALUE_EACH bigint,
    RTSK_MIN_VALUE_SCORE bigint,
    RTSK_MAX_VALUE bigint,
    RTSK_MAX_VALUE_EACH bigint,
    RTSK_MAX_VALUE_SCORE bigint,
    RTSK_CREATED_BY varchar(50),
    RTSK_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    RTSK_MODIFIED_BY varchar(50),
    RTSK_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    RTSK_VERSION bigint NOT NULL DEFAULT 1,
    RTSK_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (RTSK_ID)
);
