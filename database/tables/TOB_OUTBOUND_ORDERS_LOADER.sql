-- TOB_OUTBOUND_ORDERS_LOADER: the rows of a sheet that the order import wizard (009 InterfaceOutboundOrdersSPMDI) stages
-- under a load process (OOLDR_PROCESS_ID, TMT_LOADER_PROCESS_SEQ) of an owner in a depot, each with its line and the
-- sheet's columns as read; PK_OUTB_MAIN.SP_OUTBOUNDORDERS_IMPORT_WZRD makes the orders from them.
CREATE TABLE TOB_OUTBOUND_ORDERS_LOADER (
    OOLDR_PROCESS_ID bigint NOT NULL,
    OOLDR_OWNER_ID bigint NOT NULL,
    OOLDR_DEPOT_ID bigint NOT NULL,
    OOLDR_LINE bigint NOT NULL,
    N_ORDER varchar(255), CUSTOMER_NIT varchar(255), ORDER_DATE varchar(255), SERVICE_DATE varchar(255),
    OUTBOUNDTYPE_CODE varchar(255), PRIORITY varchar(255), NOTE varchar(500), PURCHASE_ORDER varchar(255), ORDER2 varchar(255),
    SERVICE_DATE_MIN varchar(255), SERVICE_DATE_MAX varchar(255), CITY_CODE varchar(255), STORE_CODE varchar(255),
    STORE_ADDRESS varchar(255), STORE_PHONE varchar(255), STORE2_CODE varchar(255), STORE2_CITY_CODE varchar(255),
    STORE2_ADDRESS varchar(255), STORE2_PHONE varchar(255), SKU varchar(255), QTY varchar(255), UOM_CODE varchar(255),
    VALUE varchar(255), REFERENCE varchar(255),
    PRIMARY KEY (OOLDR_PROCESS_ID, OOLDR_LINE)
);
