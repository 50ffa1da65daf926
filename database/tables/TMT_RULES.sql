-- TMT_RULES: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_RULES (
    RUL_ID bigint NOT NULL,
    PRIMARY KEY (RUL_ID)
);
