-- TMT_ITEMLIST_VALUES: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_ITEMLIST_VALUES (
    ILV_ID bigint NOT NULL,
    ILV_LIST_ID bigint NOT NULL,
    ILV_OWNER_ID bigint NOT NULL,
    ILV_DEPOT_ID bigint NOT NULL,
    ILV_CODE varchar(200),
    ILV_DESCRIPTION varchar(200),
    ILV_CREATED_BY varchar(50),
    ILV_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    ILV_MODIFIED_BY varchar(50),
    ILV_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    ILV_VERSION bigint NOT NULL DEFAULT 1,
    ILV_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (ILV_ID)
);
