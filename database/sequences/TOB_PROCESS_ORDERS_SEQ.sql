-- TOB_PROCESS_ORDERS_SEQ: ids of new picking processes (009 CreateEditTobProcessOrdersForm), above the seed's.
CREATE SEQUENCE TOB_PROCESS_ORDERS_SEQ START WITH 1000 INCREMENT BY 1;
