-- TMT_RESTRICTIONS: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_RESTRICTIONS (
    RES_ID bigint NOT NULL,
    RES_RULE_ID bigint NOT NULL,
    RES_CONJUCTION_ID bigint,
    RES_GROUP_L varchar(200),
    RES_OBJECT_ID bigint NOT NULL,
    RES_ATTRIBUTE_ID bigint NOT NULL,
    RES_OPERATOR_ID bigint NOT NULL,
    RES_OPERANDTYPE_ID bigint,
    RES_VALUE varchar(200),
    RES_OPERAND_ID bigint,
    RES_GROUP_R varchar(200),
    RES_SEQUENCE bigint,
    RES_STATE varchar(2),
    RES_CREATED_BY varchar(50),
    RES_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    RES_MODIFIED_BY varchar(50),
    RES_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    RES_VERSION bigint NOT NULL DEFAULT 1,
    RES_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (RES_ID)
);
