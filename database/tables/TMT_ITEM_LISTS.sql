-- TMT_ITEM_LISTS: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_ITEM_LISTS (
    ILS_ID bigint NOT NULL,
    ILS_OWNER_ID bigint NOT NULL,
    ILS_DEPOT_ID bigint NOT NULL,
    ILS_NAME varchar(200),
    ILS_STATE varchar(2),
    ILS_CREATED_BY varchar(50),
    ILS_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    ILS_MODIFIED_BY varchar(50),
    ILS_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    ILS_VERSION bigint NOT NULL DEFAULT 1,
    ILS_DELETED varchar(1) DEFAULT 'N',
    ILS_CODE varchar(200),
    PRIMARY KEY (ILS_ID)
);
