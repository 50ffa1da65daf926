-- TIN_REASONS: the reasons of the stock movements (010 reports: kardex and material transactions).
-- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TIN_REASONS (
    RSN_ID bigint NOT NULL AUTO_INCREMENT,
    RSN_CODE varchar(20) NOT NULL,
    RSN_NAME varchar(100),
    RSN_TYPE varchar(1),
    RSN_STATE varchar(1) DEFAULT 'A',
    RSN_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (RSN_ID)
);
