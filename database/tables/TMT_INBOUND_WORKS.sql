-- TMT_INBOUND_WORKS: works done on received goods of an owner and depot (006 inbound works).
CREATE TABLE TMT_INBOUND_WORKS (
    IWK_ID bigint NOT NULL AUTO_INCREMENT,
    IWK_OWNER_ID bigint NOT NULL,
    IWK_DEPOT_ID bigint NOT NULL,
    IWK_CODE varchar(20),
    IWK_NAME varchar(100),
    IWK_DESCRIPTION varchar(200),
    IWK_ENABLED varchar(1),
    IWK_CREATED_BY varchar(50),
    IWK_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    IWK_MODIFIED_BY varchar(50),
    IWK_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    IWK_VERSION bigint NOT NULL DEFAULT 1,
    IWK_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (IWK_ID)
);
