-- TOB_INVOICES_LOADER: the rows of a sheet that the invoice import wizard (InterfaceInvoice*) loads through SQL*Loader (Resources\tob_invoices.ctl), a load process (OILDR_PROCESS_ID, TMT_LOADER_PROCESS_SEQ) of an owner in a depot at a time, each with its line in the sheet; the import procedure reads them.
CREATE TABLE TOB_INVOICES_LOADER (
    OILDR_PROCESS_ID bigint NOT NULL,
    OILDR_OWNER_ID bigint NOT NULL,
    OILDR_DEPOT_ID bigint NOT NULL,
    OILDR_LINE bigint NOT NULL,
    OILDR_ORDER_NUMBER varchar(255),
    OILDR_INVOICE_NUMBER varchar(255),
    OILDR_INVOICE_DATE varchar(255),
    PRIMARY KEY (OILDR_PROCESS_ID, OILDR_LINE)
);
