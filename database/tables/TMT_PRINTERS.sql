-- TMT_PRINTERS: the printers of a plant; PRT_NAME is the spooler's queue name. Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_PRINTERS (
    PRT_ID bigint NOT NULL AUTO_INCREMENT,
    PRT_NAME varchar(100) NOT NULL,
    PRT_DESCRIPTION varchar(200),
    PRT_PORT varchar(100),
    PRT_PLANT_ID bigint NOT NULL,
    PRT_PROCESS_CODE varchar(20),
    PRT_CREATED_BY varchar(50),
    PRT_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PRT_MODIFIED_BY varchar(50),
    PRT_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PRT_VERSION bigint NOT NULL DEFAULT 1,
    PRT_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (PRT_ID)
);
