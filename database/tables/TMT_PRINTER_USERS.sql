-- TMT_PRINTER_USERS: the printers each user may use; PRM_DEFAULT = 'Y' marks the default one. Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_PRINTER_USERS (
    PRM_ID bigint NOT NULL AUTO_INCREMENT,
    PRM_PRINTER_ID bigint NOT NULL,
    PRM_USER_ID bigint NOT NULL,
    PRM_DEFAULT varchar(1) DEFAULT 'N',
    PRM_CREATED_BY varchar(50),
    PRM_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PRM_MODIFIED_BY varchar(50),
    PRM_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PRM_VERSION bigint NOT NULL DEFAULT 1,
    PRM_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (PRM_ID)
);
