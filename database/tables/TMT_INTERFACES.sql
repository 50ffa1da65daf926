-- TMT_INTERFACES: the interfaces (imports, SAP billing runs) of an owner and depot (006 interface runs). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_INTERFACES (
    INT_ID bigint NOT NULL AUTO_INCREMENT,
    INT_OWNER_ID bigint NOT NULL,
    INT_DEPOT_ID bigint NOT NULL,
    INT_CODE varchar(20),
    INT_NAME varchar(100),
    INT_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (INT_ID)
);
