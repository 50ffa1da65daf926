-- TMT_RESTRICTION_OBJECTS: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_RESTRICTION_OBJECTS (
    ROB_ID bigint NOT NULL,
    PRIMARY KEY (ROB_ID)
);
