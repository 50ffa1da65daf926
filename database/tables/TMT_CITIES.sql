-- TMT_CITIES: ContextSecure (011 FensaLia); Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_CITIES (
    CIT_ID bigint NOT NULL AUTO_INCREMENT,
    CIT_CODE varchar(20),
    CIT_NAME varchar(100),
    CIT_DEP_ID bigint NOT NULL,
    CIT_STATE varchar(1),
    CIT_CREATED_BY varchar(50),
    CIT_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    CIT_MODIFIED_BY varchar(50),
    CIT_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    CIT_VERSION bigint NOT NULL DEFAULT 1,
    CIT_DELETED varchar(1) DEFAULT 'N',
    CIT_ZIP_CODE varchar(20),
    PRIMARY KEY (CIT_ID)
);
