-- TMT_ITEM_FIELDS: custom fields of an owner's item type, each a list with its default value (006 item fields). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_ITEM_FIELDS (
    IFL_ID bigint NOT NULL AUTO_INCREMENT,
    IFL_OWNER_ID bigint NOT NULL,
    IFL_ITEMTYPE_ID bigint NOT NULL,
    IFL_LIST_ID bigint,
    IFL_MANDATORY varchar(1) DEFAULT 'N',
    IFL_DEFAULT_VALUE decimal(18,0),
    IFL_CREATED_BY varchar(50),
    IFL_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    IFL_MODIFIED_BY varchar(50),
    IFL_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    IFL_VERSION bigint NOT NULL DEFAULT 1,
    IFL_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (IFL_ID)
);
