-- TIN_INVENTORY_LOADER: the rows of a sheet that the initial inventory import wizard (InterfaceItemsIB*) loads through SQL*Loader (Resources\invt_inventory.ctl), a load process (INLDR_PROCESS_ID, TMT_LOADER_PROCESS_SEQ) of an owner in a depot at a time, each with its line in the sheet; the import procedure reads them.
CREATE TABLE TIN_INVENTORY_LOADER (
    INLDR_PROCESS_ID bigint NOT NULL,
    INLDR_OWNER_ID bigint NOT NULL,
    INLDR_DEPOT_ID bigint NOT NULL,
    INLDR_LINE bigint NOT NULL,
    INLDR_LOCATION varchar(255),
    INLDR_LPN varchar(255),
    INLDR_SKU varchar(255),
    INLDR_QTY varchar(255),
    INLDR_LOT varchar(255),
    INLDR_EXPIRY_DATE varchar(255),
    INLDR_SERIAL varchar(255),
    PRIMARY KEY (INLDR_PROCESS_ID, INLDR_LINE)
);
