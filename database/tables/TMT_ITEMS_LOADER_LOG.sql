-- TMT_ITEMS_LOADER_LOG: why the import procedures of 006's import wizards left lines of a load process out (one row a line and reason).
CREATE TABLE TMT_ITEMS_LOADER_LOG (
    ILDRG_ID bigint NOT NULL AUTO_INCREMENT,
    ILDRG_PROCESS_ID bigint NOT NULL,
    ILDRG_LINE bigint NOT NULL,
    ILDRG_ERROR_MESSAGE varchar(500) NOT NULL,
    ILDRG_CREATED_BY varchar(50),
    ILDRG_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PRIMARY KEY (ILDRG_ID),
    KEY IX_TMT_ITEMS_LOADER_LOG_PROCESS (ILDRG_PROCESS_ID)
);
