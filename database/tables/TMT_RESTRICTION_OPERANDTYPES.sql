-- TMT_RESTRICTION_OPERANDTYPES: operand types of the restriction engine per data type. 006 SWMAINTENANCE keys it by RAT_ID;
-- 004 PrivaTo's model names the same key ROT_ID, a column computed from RAT_ID. Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_RESTRICTION_OPERANDTYPES (
    RAT_ID bigint NOT NULL,
    ROT_ID bigint AS (RAT_ID) PERSISTENT,
    RAT_ALIAS varchar(200),
    RAT_DATA_TYPE_ID bigint,
    RAT_IS_CONSTANT varchar(1),
    RAT_STATE varchar(2),
    RAT_CREATED_BY varchar(50),
    RAT_CREATED_ON datetime DEFAULT CURRENT_TIMESTAMP,
    RAT_MODIFIED_BY varchar(50),
    RAT_MODIFIED_ON datetime DEFAULT CURRENT_TIMESTAMP,
    RAT_VERSION bigint NOT NULL DEFAULT 1,
    RAT_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (RAT_ID)
);
