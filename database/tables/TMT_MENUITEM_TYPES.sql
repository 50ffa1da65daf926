-- TMT_MENUITEM_TYPES: the kinds of main-menu entries (003 SWMain MenuFrm): ToolStripMenuItem, ToolStripSeparator.
CREATE TABLE TMT_MENUITEM_TYPES (
    MIT_ID bigint NOT NULL AUTO_INCREMENT,
    MIT_NAME varchar(50) NOT NULL,
    MIT_CREATED_BY varchar(50),
    MIT_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    MIT_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (MIT_ID)
);
