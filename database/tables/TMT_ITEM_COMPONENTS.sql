-- TMT_ITEM_COMPONENTS: the items (components) an item is made of, and how many of each (006 item master).
CREATE TABLE TMT_ITEM_COMPONENTS (
    ICM_ID bigint NOT NULL AUTO_INCREMENT,
    ICM_ITEM_ID bigint NOT NULL,
    ICM_COMPONENT_ID bigint NOT NULL,
    ICM_QTY bigint NOT NULL DEFAULT 1,
    ICM_CREATED_BY varchar(50),
    ICM_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    ICM_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (ICM_ID)
);
