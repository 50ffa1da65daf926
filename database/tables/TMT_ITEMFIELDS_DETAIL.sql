-- TMT_ITEMFIELDS_DETAIL: an item's characteristics: for each field of its item type (TMT_ITEM_FIELDS), whether it is enabled, mandatory or read-only and its value (a value of the field's list) (006 item master).
CREATE TABLE TMT_ITEMFIELDS_DETAIL (
    IFD_ID bigint NOT NULL AUTO_INCREMENT,
    IFD_ITEMFIELD_ID bigint NOT NULL,
    IFD_ITEM_ID bigint NOT NULL,
    IFD_ENABLED varchar(1) DEFAULT 'Y',
    IFD_MANDATORY varchar(1) DEFAULT 'N',
    IFD_DEFAULT_VALUE bigint,
    IFD_READONLY varchar(1) DEFAULT 'N',
    IFD_CREATED_BY varchar(50),
    IFD_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    IFD_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (IFD_ID)
);
