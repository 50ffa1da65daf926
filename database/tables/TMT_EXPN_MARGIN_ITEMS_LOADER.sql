-- TMT_EXPN_MARGIN_ITEMS_LOADER: the rows of a sheet that the expiry margin import wizard (InterfaceMarginExpiration*) loads through SQL*Loader (Resources\expnmarginitems.ctl), a load process (EMLDR_PROCESS_ID, TMT_LOADER_PROCESS_SEQ) of an owner in a depot at a time, each with its line in the sheet; the import procedure reads them.
CREATE TABLE TMT_EXPN_MARGIN_ITEMS_LOADER (
    EMLDR_PROCESS_ID bigint NOT NULL,
    EMLDR_OWNER_ID bigint NOT NULL,
    EMLDR_DEPOT_ID bigint NOT NULL,
    EMLDR_LINE bigint NOT NULL,
    EMLDR_SKU varchar(255),
    EMLDR_MARGIN_VALUE varchar(255),
    PRIMARY KEY (EMLDR_PROCESS_ID, EMLDR_LINE)
);
