-- TMT_ITEM_INBOUNDWORKS_LOADER: the rows of a sheet that the item inbound work import wizard (InterfaceRegulatory*) loads through SQL*Loader (Resources\iteminbworks.ctl), a load process (IWLDR_PROCESS_ID, TMT_LOADER_PROCESS_SEQ) of an owner in a depot at a time, each with its line in the sheet; the import procedure reads them.
CREATE TABLE TMT_ITEM_INBOUNDWORKS_LOADER (
    IWLDR_PROCESS_ID bigint NOT NULL,
    IWLDR_OWNER_ID bigint NOT NULL,
    IWLDR_DEPOT_ID bigint NOT NULL,
    IWLDR_LINE bigint NOT NULL,
    IWLDR_SKU varchar(255),
    IWLDR_IWK_CODE varchar(255),
    IWLDR_DATE_FROM varchar(255),
    IWLDR_DATE_TO varchar(255),
    IWLDR_SEQUENCE varchar(255),
    PRIMARY KEY (IWLDR_PROCESS_ID, IWLDR_LINE)
);
