-- TMT_RESTRICTION_DATATYPES: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_RESTRICTION_DATATYPES (
    RDT_ID bigint NOT NULL,
    PRIMARY KEY (RDT_ID)
);
