-- TMT_RESTRICTION_OPERANDS: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_RESTRICTION_OPERANDS (
    RON_ID bigint NOT NULL,
    PRIMARY KEY (RON_ID)
);
