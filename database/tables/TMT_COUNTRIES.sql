-- TMT_COUNTRIES: countries (010 city search). -- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_COUNTRIES (
    COU_ID bigint NOT NULL AUTO_INCREMENT,
    COU_CODE varchar(20),
    COU_NAME varchar(100),
    COU_STATE varchar(1) DEFAULT 'A',
    COU_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (COU_ID)
);
