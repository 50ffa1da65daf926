-- TMT_EANS: the kinds of EAN bar code (EAN-13, EAN-14 ...) an EAN structure is written for (006 EAN structures). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_EANS (
    EAN_ID bigint NOT NULL AUTO_INCREMENT,
    EAN_CODE varchar(20),
    EAN_DESCRIPTION varchar(100),
    EAN_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (EAN_ID)
);
