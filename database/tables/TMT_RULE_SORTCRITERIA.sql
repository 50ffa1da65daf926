-- TMT_RULE_SORTCRITERIA: sort criteria of a rule (attribute and direction, in order). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_RULE_SORTCRITERIA (
    RLS_ID bigint NOT NULL,
    RLS_RULE_ID bigint,
    RLS_ATTRIBUTE_ID bigint,
    RLS_SORT_TYPE varchar(10),
    RLS_ORDEN decimal(10,0),
    RLS_CREATED_BY varchar(50),
    RLS_CREATED_ON datetime DEFAULT CURRENT_TIMESTAMP,
    RLS_MODIFIED_BY varchar(50),
    RLS_MODIFIED_ON datetime DEFAULT CURRENT_TIMESTAMP,
    RLS_VERSION bigint NOT NULL DEFAULT 1,
    RLS_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (RLS_ID)
);
