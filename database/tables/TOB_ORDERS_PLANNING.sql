-- TOB_ORDERS_PLANNING: the order plans of an owner and depot: a named set of picking processes (its lines in
-- TOB_ORDERPLANNING_LINES) of a planning type. Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_ORDERS_PLANNING (
    OPN_ID bigint NOT NULL AUTO_INCREMENT,
    OPN_OWNER_ID bigint NOT NULL,
    OPN_DEPOT_ID bigint NOT NULL,
    OPN_NAME varchar(100) NOT NULL,
    OPN_DESCRIPTION varchar(500),
    OPN_DATE datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    OPN_ORDERPLANNING_TYPE_ID bigint,
    OPN_CREATED_BY varchar(50),
    OPN_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    OPN_MODIFIED_BY varchar(50),
    OPN_MODIFIED_ON datetime DEFAULT CURRENT_TIMESTAMP,
    OPN_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (OPN_ID)
);
