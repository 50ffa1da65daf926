-- TMT_CARRIERS: the owner's carriers (010 delivered orders report). -- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_CARRIERS (
    CRR_ID bigint NOT NULL AUTO_INCREMENT,
    CRR_OWNER_ID bigint NOT NULL,
    CRR_UID varchar(30),
    CRR_NAME varchar(100),
    CRR_STATE varchar(1) DEFAULT 'A',
    CRR_DELETED varchar(1) DEFAULT 'N',
    CRR_CONTACT varchar(100),
    CRR_CITY_ID bigint NOT NULL DEFAULT 0,
    CRR_ADDRESS varchar(200),
    CRR_PHONE varchar(30),
    CRR_EMAIL varchar(100),
    PRIMARY KEY (CRR_ID)
);
