-- TMT_RESTRICTION_ATTRIBUTES: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_RESTRICTION_ATTRIBUTES (
    RSA_ID bigint NOT NULL,
    RSA_NAME varchar(200),
    RSA_ALIAS varchar(200),
    RSA_DESCRIPTION varchar(200),
    RSA_OBJECT_ID bigint NOT NULL,
    RSA_QUERYABLE varchar(200),
    RSA_DATA_TYPE_ID bigint NOT NULL,
    RSA_STATE varchar(2),
    RSA_CREATED_BY varchar(50),
    RSA_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    RSA_MODIFIED_BY varchar(50),
    RSA_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    RSA_VERSION bigint NOT NULL DEFAULT 1,
    RSA_DELETED varchar(1) DEFAULT 'N',
    RSA_EXPRESSION varchar(200),
    PRIMARY KEY (RSA_ID)
);
