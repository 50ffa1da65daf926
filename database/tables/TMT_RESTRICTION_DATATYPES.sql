-- TMT_RESTRICTION_DATATYPES: data types of the restriction engine (004 PrivaTo reads RDT_ID; 006 SWMAINTENANCE maintains the rest). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_RESTRICTION_DATATYPES (
    RDT_ID bigint NOT NULL,
    RDT_NAME varchar(200),
    RDT_ALIAS varchar(200),
    RDT_QUOTE varchar(10),
    RDT_STATE varchar(2),
    RDT_CREATED_BY varchar(50),
    RDT_CREATED_ON datetime DEFAULT CURRENT_TIMESTAMP,
    RDT_MODIFIED_BY varchar(50),
    RDT_MODIFIED_ON datetime DEFAULT CURRENT_TIMESTAMP,
    RDT_VERSION bigint NOT NULL DEFAULT 1,
    RDT_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (RDT_ID)
);
