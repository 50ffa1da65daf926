-- TMT_RESTRICTION_OPERANDTYPES: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_RESTRICTION_OPERANDTYPES (
    ROT_ID bigint NOT NULL,
    PRIMARY KEY (ROT_ID)
);
