-- TMT_STORES: the delivery points (stores) of each customer (009 outbound orders and waybills).
-- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_STORES (
    STR_ID bigint NOT NULL AUTO_INCREMENT,
    STR_NAME varchar(100) NOT NULL,
    STR_CUSTOMER_ID bigint NOT NULL,
    STR_CONTACT varchar(100),
    STR_CITY_ID bigint NOT NULL,
    STR_ADDRESS varchar(200),
    STR_PHONE1 varchar(30),
    STR_PHONE2 varchar(30),
    STR_EMAIL varchar(100),
    STR_CREATED_BY varchar(50),
    STR_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    STR_MODIFIED_BY varchar(50),
    STR_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    STR_VERSION bigint NOT NULL DEFAULT 1,
    STR_DELETED varchar(1) DEFAULT 'N',
    STR_CODE varchar(20),
    STR_EAN13 varchar(13),
    STR_STRATEGY_ID decimal(18,4),
    STR_CODE2 varchar(20),
    PRIMARY KEY (STR_ID),
    KEY IX_TMT_STORES_CUSTOMER (STR_CUSTOMER_ID)
);
