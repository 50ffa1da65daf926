-- TMT_ITEM_EANS: the codes (of a kind of EAN) an item is known by. Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_ITEM_EANS (
    IEN_ID bigint NOT NULL AUTO_INCREMENT,
    IEN_MAI_ID bigint NOT NULL,
    IEN_EAN_ID bigint NOT NULL,
    IEN_VALUE varchar(255) NOT NULL,
    IEN_CREATED_BY varchar(50),
    IEN_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    IEN_MODIFIED_BY varchar(50),
    IEN_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    IEN_VERSION bigint NOT NULL DEFAULT 1,
    IEN_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (IEN_ID)
);
