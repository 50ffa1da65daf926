-- TLY_LOCATION_STATES: the states of a location (DO available, RE reserved, DL, BL blocked). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TLY_LOCATION_STATES (
    RLS_CODE varchar(2) NOT NULL,
    RLS_NAME varchar(100),
    RLS_CREATED_BY varchar(50),
    RLS_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    RLS_MODIFIED_BY varchar(50),
    RLS_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    RLS_VERSION bigint NOT NULL DEFAULT 1,
    RLS_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (RLS_CODE)
);
