-- TMT_ITEM_UOMS: the units of measure an item is handled in, with their conversion and sizes. Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_ITEM_UOMS (
    ITU_ID bigint NOT NULL AUTO_INCREMENT,
    ITU_ITEM_ID bigint NOT NULL,
    ITU_UOM_ID bigint NOT NULL,
    ITU_NUMERATOR_VALUE decimal(18,6) NOT NULL DEFAULT 1,
    ITU_DENOMINATOR_VALUE decimal(18,6) NOT NULL DEFAULT 1,
    ITU_EACH_VALUE decimal(18,6),
    ITU_LENGTH_VALUE decimal(18,6),
    ITU_WIDTH_VALUE decimal(18,6),
    ITU_HEIGHT_VALUE decimal(18,6),
    ITU_VOLUME_VALUE decimal(18,6),
    ITU_WEIGHT_VALUE decimal(18,6),
    ITU_UNITS_PALLET_VALUE decimal(18,6),
    ITU_EAN_CODE varchar(50),
    ITU_CREATED_BY varchar(50),
    ITU_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    ITU_MODIFIED_BY varchar(50),
    ITU_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    ITU_VERSION bigint NOT NULL DEFAULT 1,
    ITU_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (ITU_ID)
);
