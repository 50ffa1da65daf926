-- TMT_ITEMS_LOADER: the rows of a sheet that the item import wizard (InterfaceItems*) loads through SQL*Loader (Resources\mntce_items.ctl), a load process (ILDR_PROCESS_ID, TMT_LOADER_PROCESS_SEQ) of an owner in a depot at a time, each with its line in the sheet; the import procedure reads them.
CREATE TABLE TMT_ITEMS_LOADER (
    ILDR_PROCESS_ID bigint NOT NULL,
    ILDR_OWNER_ID bigint NOT NULL,
    ILDR_DEPOT_ID bigint NOT NULL,
    ILDR_LINE bigint NOT NULL,
    ILDR_SKU varchar(255),
    ILDR_SKU2 varchar(255),
    ILDR_DESCRIPTION varchar(255),
    ILDR_ITEMTYPE_CODE varchar(255),
    ILDR_STATE varchar(255),
    ILDR_PRICE varchar(255),
    ILDR_UOM_CODE varchar(255),
    ILDR_LOT varchar(255),
    ILDR_SERIAL varchar(255),
    ILDR_EXPIRY_DATE varchar(255),
    PRIMARY KEY (ILDR_PROCESS_ID, ILDR_LINE)
);
