-- TMT_MENU_ITEMS: the main menu (003 SWMain MenuFrm). MIT_ROOT_ID is the parent entry (NULL at the top);
-- a 'WF' entry opens the form MIT_OBJECT_NAME of MIT_ASSEMBLY_NAME (a DLL of the program folder),
-- as a dialog when MIT_SHOWDIALOG = 'Y'.
CREATE TABLE TMT_MENU_ITEMS (
    MIT_ID bigint NOT NULL AUTO_INCREMENT,
    MIT_ROOT_ID bigint,
    MIT_NAME varchar(100),
    MIT_TYPE_ID bigint NOT NULL,
    MIT_SEQUENCE bigint NOT NULL DEFAULT 0,
    MIT_ASSEMBLY_NAME varchar(200),
    MIT_OBJECT_NAME varchar(100),
    MIT_OBJECT_TYPE varchar(10),
    MIT_SHOWDIALOG varchar(1) DEFAULT 'N',
    MIT_INSTANCES decimal(10,0) DEFAULT 1,
    MIT_CREATED_BY varchar(50),
    MIT_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    MIT_MODIFIED_BY varchar(50),
    MIT_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    MIT_VERSION bigint NOT NULL DEFAULT 1,
    MIT_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (MIT_ID),
    KEY IX_TMT_MENU_ITEMS_MIT_ROOT_ID (MIT_ROOT_ID)
);
