-- TMT_ITEM_AUDIT: the changes made to an item's data: a row a changed column, its old and new value, when and by whom (006 item master).
CREATE TABLE TMT_ITEM_AUDIT (
    IAU_ID bigint NOT NULL AUTO_INCREMENT,
    IAU_ITEM_ID bigint NOT NULL,
    IAU_COLUMN_NAME varchar(50) NOT NULL,
    IAU_OLD_VALUE varchar(200),
    IAU_NEW_VALUE varchar(200),
    IAU_CREATED_BY varchar(50),
    IAU_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PRIMARY KEY (IAU_ID),
    KEY IX_TMT_ITEM_AUDIT_ITEM (IAU_ITEM_ID)
);
