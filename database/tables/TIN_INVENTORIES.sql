-- TIN_INVENTORIES: physical inventories of an owner in a depot (PE pending, PR in process, CE closed). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TIN_INVENTORIES (
    INVT_ID bigint NOT NULL AUTO_INCREMENT,
    INVT_NAME varchar(100) NOT NULL,
    INVT_OWNER_ID bigint NOT NULL,
    INVT_DEPOT_ID bigint NOT NULL,
    INVT_STATE varchar(2) NOT NULL DEFAULT 'PE',
    INVT_COUNTS bigint NOT NULL DEFAULT 0,
    INVT_DATE_START datetime,
    INVT_DATE_END datetime,
    INVT_NOTES varchar(500),
    INVT_CREATED_BY varchar(50),
    INVT_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    INVT_MODIFIED_BY varchar(50),
    INVT_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    INVT_VERSION bigint NOT NULL DEFAULT 1,
    INVT_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (INVT_ID)
);
