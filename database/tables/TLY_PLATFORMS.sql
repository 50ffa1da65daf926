-- TLY_PLATFORMS: the loading platforms (docks) where an LPN may stand (location type 'M'). -- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TLY_PLATFORMS (
    PTF_ID bigint NOT NULL AUTO_INCREMENT,
    PTF_DEPOT_ID bigint NOT NULL,
    PTF_CODE varchar(20),
    PTF_DESCRIPTION varchar(100),
    PTF_DELETED varchar(1) DEFAULT 'N',
    PTF_TYPE varchar(1),
    PTF_PTFAREA_ID bigint NOT NULL DEFAULT 0,
    PTF_STATE varchar(1) DEFAULT 'A',
    PTF_BARCODE varchar(50),
    PRIMARY KEY (PTF_ID)
);
