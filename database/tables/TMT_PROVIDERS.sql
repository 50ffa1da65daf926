-- TMT_PROVIDERS: ContextInbound (008 SWInbound); Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_PROVIDERS (
    PRV_ID bigint NOT NULL,
    PRV_OWNER_ID bigint,
    PRV_UID varchar(30),
    PRV_NAME varchar(100),
    PRV_CONTACT varchar(100),
    PRV_CITY_ID bigint,
    PRV_ADDRESS varchar(200),
    PRV_PHONE1 varchar(30),
    PRV_PHONE2 varchar(30),
    PRV_EMAIL varchar(100),
    PRV_STATE varchar(1),
    PRV_CREATED_BY varchar(50),
    PRV_CREATED_ON datetime NOT NULL,
    PRV_MODIFIED_BY varchar(50),
    PRV_MODIFIED_ON datetime NOT NULL,
    PRV_VERSION bigint NOT NULL,
    PRV_DELETED varchar(1),
    PRIMARY KEY (PRV_ID)
);
