-- TMT_ITEM_LOCATIONS_LOADER: the rows of a sheet that the item location import wizard (InterfaceItemsLocation*) loads through SQL*Loader (Resources\item_location.ctl), a load process (ILLDR_PROCESS_ID, TMT_LOADER_PROCESS_SEQ) of an owner in a depot at a time, each with its line in the sheet; the import procedure reads them.
CREATE TABLE TMT_ITEM_LOCATIONS_LOADER (
    ILLDR_PROCESS_ID bigint NOT NULL,
    ILLDR_OWNER_ID bigint NOT NULL,
    ILLDR_DEPOT_ID bigint NOT NULL,
    ILLDR_LINE bigint NOT NULL,
    ILLDR_LOCATION varchar(255),
    ILLDR_SKU varchar(255),
    ILLDR_STOCK_MIN varchar(255),
    ILLDR_STOCK_MAX varchar(255),
    PRIMARY KEY (ILLDR_PROCESS_ID, ILLDR_LINE)
);
