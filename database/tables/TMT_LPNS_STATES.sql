-- TMT_LPNS_STATES: the states of an LPN (PG pregenerated, RR in receiving, RI in inventory ...). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_LPNS_STATES (
    LPS_CODE varchar(2) NOT NULL,
    LPS_DESCRIPTION varchar(100),
    LPS_CREATED_BY varchar(50),
    LPS_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    LPS_MODIFIED_BY varchar(50),
    LPS_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    LPS_VERSION bigint NOT NULL DEFAULT 1,
    LPS_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (LPS_CODE)
);
