-- TOB_PROCESS_CRTN_CXS: the documents (outbound orders) of a cartonized process, one row an order, with who printed
-- its dispatch label and when (009 CartonizacionCxsForm; PK_CARTONIZACION fills it from the picked lines).
-- Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_PROCESS_CRTN_CXS (
    PCC_ID bigint NOT NULL AUTO_INCREMENT,
    PCC_PROCESS_ID bigint NOT NULL,
    PCC_ORDER_ID bigint NOT NULL,
    PCC_PRINTING_BY varchar(50),
    PCC_PRINTING_ON datetime,
    PCC_CREATED_BY varchar(50),
    PCC_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PRIMARY KEY (PCC_ID),
    UNIQUE KEY UK_TOB_PROCESS_CRTN_CXS (PCC_PROCESS_ID, PCC_ORDER_ID)
);
