-- TMT_VEHICLE_TYPES: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_VEHICLE_TYPES (
    VHT_ID bigint NOT NULL,
    VHT_OWNER_ID bigint NOT NULL,
    VHT_DEPOT_ID bigint NOT NULL,
    VHT_CODE varchar(200),
    VHT_NAME varchar(200),
    VHT_DESCRIPTION varchar(200),
    VHT_CREATED_BY varchar(50),
    VHT_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    VHT_MODIFIED_BY varchar(50),
    VHT_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    VHT_VERSION bigint NOT NULL DEFAULT 1,
    VHT_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (VHT_ID)
);
