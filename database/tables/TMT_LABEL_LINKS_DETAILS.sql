-- TMT_LABEL_LINKS_DETAILS: maintenance table of ContextMaintenance (004 PrivaTo); 006's label settings pair
-- a column of a label link's query (TMT_LABEL_LINKS) with a text ('T') or code ('C') of its label.
-- Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_LABEL_LINKS_DETAILS (
    LLD_ID bigint NOT NULL,
    LLD_LABEL_LINK_ID bigint,
    LLD_COLUMN varchar(100),
    LLD_OBJECT_TYPE varchar(1),
    LLD_OBJECT_NAME varchar(100),
    LLD_DELETED varchar(1) DEFAULT 'N',
    LLD_CREATED_BY varchar(50),
    LLD_CREATED_ON datetime,
    LLD_MODIFIED_BY varchar(50),
    LLD_MODIFIED_ON datetime,
    LLD_VERSION bigint DEFAULT 1,
    PRIMARY KEY (LLD_ID)
);
