-- TMT_CASES: the box sizes (cm) and volumes a waybill line can take. Oracle NUMBER as bigint/decimal.
CREATE TABLE TMT_CASES (
    CSE_ID bigint NOT NULL AUTO_INCREMENT,
    CSE_CODE varchar(20) NOT NULL,
    CSE_DESCRIPTION varchar(100) NOT NULL,
    CSE_WIDTH decimal(18,4) NOT NULL DEFAULT 0,
    CSE_HEIGHT decimal(18,4) NOT NULL DEFAULT 0,
    CSE_DEPTH decimal(18,4) NOT NULL DEFAULT 0,
    CSE_VOLUME decimal(18,4) NOT NULL DEFAULT 0,
    CSE_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (CSE_ID)
);
