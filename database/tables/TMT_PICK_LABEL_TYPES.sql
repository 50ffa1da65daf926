-- TMT_PICK_LABEL_TYPES: the labels a picking rule may print (by order, by item ...). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_PICK_LABEL_TYPES (
    PLT_ID bigint NOT NULL,
    PLT_CODE varchar(20),
    PLT_NAME varchar(100),
    PLT_DESCRIPTION varchar(200),
    PLT_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (PLT_ID)
);
