-- TLY_LOCATION_TYPES: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TLY_LOCATION_TYPES (
    LCT_CODE varchar(200) NOT NULL,
    LCT_DESCRIPTION varchar(200),
    LCT_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (LCT_CODE)
);
