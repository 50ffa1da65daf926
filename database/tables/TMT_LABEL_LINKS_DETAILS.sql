-- TMT_LABEL_LINKS_DETAILS: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_LABEL_LINKS_DETAILS (
    LLD_ID bigint NOT NULL,
    PRIMARY KEY (LLD_ID)
);
