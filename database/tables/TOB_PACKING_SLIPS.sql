-- TOB_PACKING_SLIPS: the packing slips (remisiones) an order is shipped under (010 outbound reports).
-- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_PACKING_SLIPS (
    TPS_ID bigint NOT NULL AUTO_INCREMENT,
    TPS_OWNER_ID bigint NOT NULL,
    TPS_DEPOT_ID bigint NOT NULL,
    TPS_ORDER_ID bigint NOT NULL,
    TPS_DATE datetime NOT NULL,
    TPS_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (TPS_ID)
);
