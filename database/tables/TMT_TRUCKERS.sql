-- TMT_TRUCKERS: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_TRUCKERS (
    TRK_ID bigint NOT NULL,
    TRK_ADDRESS varchar(200),
    TRK_CITY_ID bigint NOT NULL,
    TRK_EMAIL varchar(200),
    TRK_NAME varchar(200),
    TRK_NOTE varchar(200),
    TRK_PHONE varchar(200),
    TRK_STATE varchar(2),
    TRK_UID varchar(200),
    TRK_CREATED_BY varchar(50),
    TRK_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    TRK_MODIFIED_BY varchar(50),
    TRK_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    TRK_VERSION bigint NOT NULL DEFAULT 1,
    TRK_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (TRK_ID)
);
