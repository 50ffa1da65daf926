-- TIN_UOMS: units of measure, each of a unit type (UOM_TYPE_ID, e.g. length, weight, volume). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TIN_UOMS (
    UOM_ID bigint NOT NULL AUTO_INCREMENT,
    UOM_CODE varchar(20) NOT NULL,
    UOM_DESCRIPTION varchar(100),
    UOM_OWNER_ID bigint,
    UOM_TYPE_ID bigint,
    UOM_STATE varchar(1) DEFAULT 'A',
    UOM_CREATED_BY varchar(50),
    UOM_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    UOM_MODIFIED_BY varchar(50),
    UOM_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    UOM_VERSION bigint NOT NULL DEFAULT 1,
    UOM_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (UOM_ID)
);
