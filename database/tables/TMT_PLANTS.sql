-- TMT_PLANTS: ContextSecure (011 FensaLia); Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_PLANTS (
    PLT_ID bigint NOT NULL AUTO_INCREMENT,
    PLT_CODE varchar(20),
    PLT_NAME varchar(100),
    PLT_CONTACT varchar(100),
    PLT_CITY_ID bigint NOT NULL,
    PLT_ADDRESS varchar(200),
    PLT_PHONE1 varchar(30),
    PLT_PHONE2 varchar(30),
    PLT_EMAIL varchar(100),
    PLT_STATE varchar(1),
    PLT_CREATED_BY varchar(50),
    PLT_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PLT_MODIFIED_BY varchar(50),
    PLT_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PLT_VERSION bigint NOT NULL DEFAULT 1,
    PLT_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (PLT_ID),
    KEY IX_TMT_PLANTS_PLT_CITY_ID (PLT_CITY_ID)
);
