-- TOB_PROCESS_ORDERS: the outbound orders taken into each picking process. -- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_PROCESS_ORDERS (
    POR_ID bigint NOT NULL AUTO_INCREMENT,
    POR_PROCESS_ID bigint NOT NULL,
    POR_ORDER_ID bigint NOT NULL,
    PRIMARY KEY (POR_ID)
);
