-- TMT_RESTRICTION_CONJUCTIONS: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_RESTRICTION_CONJUCTIONS (
    RSC_ID bigint NOT NULL,
    RSC_NAME varchar(200),
    RSC_ALIAS varchar(200),
    RSC_STATE varchar(2),
    RSC_CREATED_BY varchar(50),
    RSC_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    RSC_MODIFIED_BY varchar(50),
    RSC_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    RSC_VERSION bigint NOT NULL DEFAULT 1,
    RSC_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (RSC_ID)
);
