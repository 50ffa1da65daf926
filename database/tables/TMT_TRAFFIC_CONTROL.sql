-- TMT_TRAFFIC_CONTROL: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_TRAFFIC_CONTROL (
    TTC_ID bigint NOT NULL,
    TTC_CARRIER_ID bigint NOT NULL,
    TTC_TRUCKER_ID bigint NOT NULL,
    TTC_PLANT_ID bigint NOT NULL,
    TTC_VEHICLE_TYPE_ID bigint,
    TTC_PLATE varchar(200),
    TTC_TRAILER_PLATE varchar(200),
    TTC_CONTAINER varchar(200),
    TTC_DATE datetime NOT NULL,
    TTC_CHECK_IN datetime,
    TTC_CHECK_OUT datetime,
    TTC_STATE varchar(2),
    TTC_CREATED_BY varchar(50),
    TTC_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    TTC_MODIFIED_BY varchar(50),
    TTC_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    TTC_VERSION bigint NOT NULL DEFAULT 1,
    TTC_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (TTC_ID)
);
