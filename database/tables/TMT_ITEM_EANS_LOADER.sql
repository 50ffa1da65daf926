-- TMT_ITEM_EANS_LOADER: the rows of a sheet that the item code (EAN) import wizard (InterfaceItemsCode*) loads through SQL*Loader (Resources\mntce_item_eans.ctl), a load process (IELDR_PROCESS_ID, TMT_LOADER_PROCESS_SEQ) of an owner in a depot at a time, each with its line in the sheet; the import procedure reads them.
CREATE TABLE TMT_ITEM_EANS_LOADER (
    IELDR_PROCESS_ID bigint NOT NULL,
    IELDR_OWNER_ID bigint NOT NULL,
    IELDR_DEPOT_ID bigint NOT NULL,
    IELDR_LINE bigint NOT NULL,
    IELDR_SKU varchar(255),
    IELDR_EAN_CODE varchar(255),
    IELDR_VALUE varchar(255),
    PRIMARY KEY (IELDR_PROCESS_ID, IELDR_LINE)
);
