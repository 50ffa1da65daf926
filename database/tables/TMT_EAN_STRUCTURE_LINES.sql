-- TMT_EAN_STRUCTURE_LINES: the lines of an EAN structure: which part (TMT_EAN_STRUCTURE_OBJECTS) and the expression that cuts it from the code. Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_EAN_STRUCTURE_LINES (
    STRL_ID bigint NOT NULL AUTO_INCREMENT,
    STRL_STRUCTURE_ID bigint NOT NULL,
    STRL_OBJECT_ID bigint NOT NULL,
    STRL_EXPRESSION varchar(200),
    STRL_CREATED_BY varchar(50),
    STRL_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    STRL_MODIFIED_BY varchar(50),
    STRL_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    STRL_VERSION bigint NOT NULL DEFAULT 1,
    STRL_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (STRL_ID)
);
