-- TMT_ITEM_UOMS_LOADER: the rows of a sheet that the item unit of measure import wizard (InterfaceItemsUoms*) loads through SQL*Loader (Resources\mntce_item_uoms.ctl), a load process (IULDR_PROCESS_ID, TMT_LOADER_PROCESS_SEQ) of an owner in a depot at a time, each with its line in the sheet; the import procedure reads them.
CREATE TABLE TMT_ITEM_UOMS_LOADER (
    IULDR_PROCESS_ID bigint NOT NULL,
    IULDR_OWNER_ID bigint NOT NULL,
    IULDR_DEPOT_ID bigint NOT NULL,
    IULDR_LINE bigint NOT NULL,
    IULDR_SKU varchar(255),
    IULDR_UOM_CODE varchar(255),
    IULDR_NUMERATOR varchar(255),
    IULDR_DENOMINATOR varchar(255),
    IULDR_LENGTH varchar(255),
    IULDR_WIDTH varchar(255),
    IULDR_HEIGHT varchar(255),
    IULDR_WEIGHT varchar(255),
    IULDR_VOLUME varchar(255),
    IULDR_UNITS_PALLET varchar(255),
    IULDR_EAN_CODE varchar(255),
    PRIMARY KEY (IULDR_PROCESS_ID, IULDR_LINE)
);
