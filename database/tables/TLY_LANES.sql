-- TLY_LANES: the lanes (aisles) of a section. Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TLY_LANES (
    LAN_ID bigint NOT NULL AUTO_INCREMENT,
    LAN_CODE varchar(20),
    LAN_DESCRIPTION varchar(100),
    LAN_SECTION_ID bigint NOT NULL,
    LAN_STATE varchar(1) DEFAULT 'A',
    LAN_CREATED_BY varchar(50),
    LAN_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    LAN_MODIFIED_BY varchar(50),
    LAN_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    LAN_VERSION bigint NOT NULL DEFAULT 1,
    LAN_DELETED varchar(1) DEFAULT 'N',
    LAN_TYPE varchar(1),
    LAN_ORDER smallint NOT NULL DEFAULT 0,
    PRIMARY KEY (LAN_ID)
);
