-- TMT_CARRIERS: the owner's carriers (010 delivered orders report). -- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_CARRIERS (
    CRR_ID bigint NOT NULL AUTO_INCREMENT,
    CRR_OWNER_ID bigint NOT NULL,
    CRR_UID varchar(30),
    CRR_NAME varchar(100),
    CRR_STATE varchar(1) DEFAULT 'A',
    CRR_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (CRR_ID)
);
