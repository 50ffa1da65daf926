-- TMT_RESTRICTION_OPERANDS: operands of the restriction engine. 006 SWMAINTENANCE keys it by ROP_ID;
-- 004 PrivaTo's model names the same key RON_ID, a column computed from ROP_ID. Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_RESTRICTION_OPERANDS (
    ROP_ID bigint NOT NULL,
    RON_ID bigint AS (ROP_ID) PERSISTENT,
    ROP_NAME varchar(200),
    ROP_ALIAS varchar(200),
    ROP_DESCRIPTION varchar(400),
    ROP_OPERANDTYPE_ID bigint,
    ROP_STATE varchar(2),
    ROP_CREATED_BY varchar(50),
    ROP_CREATED_ON datetime DEFAULT CURRENT_TIMESTAMP,
    ROP_MODIFIED_BY varchar(50),
    ROP_MODIFIED_ON datetime DEFAULT CURRENT_TIMESTAMP,
    ROP_VERSION bigint NOT NULL DEFAULT 1,
    ROP_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (ROP_ID)
);
