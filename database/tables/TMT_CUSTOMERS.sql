-- TMT_CUSTOMERS: the customers of each owner (007 customer search, 004 customer screens, 009 outbound
-- orders and waybills). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_CUSTOMERS (
    CST_ID bigint NOT NULL AUTO_INCREMENT,
    CST_OWNER_ID bigint NOT NULL,
    CST_UID varchar(30),
    CST_NAME varchar(100),
    CST_CONTACT varchar(100),
    CST_ADDRESS varchar(200),
    CST_CITY_ID bigint,
    CST_PHONE1 varchar(30),
    CST_PHONE2 varchar(30),
    CST_EMAIL varchar(100),
    CST_CODE varchar(20),
    CST_EAN13 varchar(13),
    CST_EDIFACT varchar(1) DEFAULT 'N',
    CST_STATE varchar(1),
    CST_CREATED_BY varchar(50),
    CST_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    CST_MODIFIED_BY varchar(50),
    CST_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    CST_VERSION bigint NOT NULL DEFAULT 1,
    CST_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (CST_ID),
    KEY IX_TMT_CUSTOMERS_CST_OWNER_ID (CST_OWNER_ID)
);
