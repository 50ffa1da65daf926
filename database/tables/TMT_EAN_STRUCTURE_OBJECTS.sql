-- TMT_EAN_STRUCTURE_OBJECTS: the parts an EAN structure is made of (company prefix, item, weight ...) of an owner and depot. Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_EAN_STRUCTURE_OBJECTS (
    STRO_ID bigint NOT NULL AUTO_INCREMENT,
    STRO_OWNER_ID bigint NOT NULL,
    STRO_DEPOT_ID bigint NOT NULL,
    STRO_NAME varchar(50),
    STRO_ALIAS varchar(100),
    STRO_DESCRIPTION varchar(200),
    STRO_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (STRO_ID)
);
