-- TIN_LPNS: the LPNs (license plates): the containers that carry item lines through a depot. Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TIN_LPNS (
    LPN_ID bigint NOT NULL AUTO_INCREMENT,
    LPN_CODE varchar(30) NOT NULL,
    LPN_TYPE varchar(20) NOT NULL,
    LPN_STATE varchar(2) NOT NULL,
    LPN_OWNER_ID bigint NOT NULL,
    LPN_DEPOT_ID bigint NOT NULL,
    LPN_LOCATION_TYPE varchar(20),
    LPN_LOCATION_ID bigint,
    LPN_INTERFACE varchar(2),
    LPN_PARENT_ID bigint,
    LPN_CREATED_BY varchar(50),
    LPN_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    LPN_MODIFIED_BY varchar(50),
    LPN_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    LPN_VERSION bigint NOT NULL DEFAULT 1,
    LPN_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (LPN_ID),
    UNIQUE KEY UK_TIN_LPNS_CODE (LPN_CODE)
);
