-- TOB_OUTBOUND_ORDERS: the outbound (sales) orders of each owner and depot, with customer, delivery
-- city and address, carrier and tracking number (010 outbound reports). -- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_OUTBOUND_ORDERS (
    OBO_ID bigint NOT NULL AUTO_INCREMENT,
    OBO_OWNER_ID bigint NOT NULL,
    OBO_DEPOT_ID bigint NOT NULL,
    OBO_ORDER varchar(50),
    OBO_PURCHASE_ORDER varchar(50),
    OBO_CUSTOMER_ID bigint,
    OBO_STORE_CITY_ID bigint,
    OBO_STORE_ADDRESS varchar(200),
    OBO_CARRIER_ID bigint,
    OBO_TRACKING_NUMBER varchar(50),
    OBO_INTERFACE_DATE datetime,
    OBO_CREATED_BY varchar(50),
    OBO_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    OBO_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (OBO_ID)
);
