-- TLY_SECTIONS: the sections of a depot's layout. Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TLY_SECTIONS (
    SEC_ID bigint NOT NULL AUTO_INCREMENT,
    SEC_CODE varchar(20),
    SEC_DESCRIPTION varchar(100),
    SEC_DEPOT_ID bigint NOT NULL,
    SEC_TYPE varchar(20),
    SEC_ORDER smallint,
    SEC_STATE varchar(1) DEFAULT 'A',
    SEC_CREATED_BY varchar(50),
    SEC_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    SEC_MODIFIED_BY varchar(50),
    SEC_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    SEC_VERSION bigint NOT NULL DEFAULT 1,
    SEC_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (SEC_ID)
);
