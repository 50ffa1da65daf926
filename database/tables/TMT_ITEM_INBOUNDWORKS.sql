-- TMT_ITEM_INBOUNDWORKS: the inbound works (labores de recepción) done on an item when it is received, in order, between two dates (006 item master, item inbound work import).
CREATE TABLE TMT_ITEM_INBOUNDWORKS (
    IIW_ID bigint NOT NULL AUTO_INCREMENT,
    IIW_ITEM_ID bigint NOT NULL,
    IIW_INBOUNDWORK_ID bigint NOT NULL,
    IIW_DATE_FROM datetime,
    IIW_DATE_TO datetime,
    IIW_SEQUENCE bigint,
    IIW_CREATED_BY varchar(50),
    IIW_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    IIW_MODIFIED_BY varchar(50),
    IIW_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    IIW_VERSION bigint NOT NULL DEFAULT 1,
    IIW_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (IIW_ID)
);
