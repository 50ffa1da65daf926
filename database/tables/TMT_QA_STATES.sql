-- TMT_QA_STATES: quality states of the stock (available, quarantine ...). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_QA_STATES (
    QST_ID bigint NOT NULL AUTO_INCREMENT,
    QST_OWNER_ID bigint,
    QST_DEPOT_ID bigint,
    QST_QA_TYPE_CODE varchar(20),
    QST_CODE varchar(20),
    QST_NAME varchar(100),
    QST_ENABLED varchar(1) DEFAULT 'Y',
    QST_CREATED_BY varchar(50),
    QST_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    QST_MODIFIED_BY varchar(50),
    QST_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    QST_VERSION bigint NOT NULL DEFAULT 1,
    QST_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (QST_ID)
);
