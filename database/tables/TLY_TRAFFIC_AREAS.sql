-- TLY_TRAFFIC_AREAS: the transit areas where an LPN may stand (location type 'Z'). -- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TLY_TRAFFIC_AREAS (
    TRA_ID bigint NOT NULL AUTO_INCREMENT,
    TRA_DEPOT_ID bigint NOT NULL,
    TRA_CODE varchar(20),
    TRA_DESCRIPTION varchar(100),
    TRA_DELETED varchar(1) DEFAULT 'N',
    TRA_SECTION_ID bigint NOT NULL DEFAULT 0,
    TRA_STATE varchar(1) DEFAULT 'A',
    TRA_PICKING_ENABLED varchar(1) DEFAULT 'N',
    PRIMARY KEY (TRA_ID)
);
