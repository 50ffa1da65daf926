-- TMT_INCIDENTS: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_INCIDENTS (
    INC_ID bigint NOT NULL,
    PRIMARY KEY (INC_ID)
);
