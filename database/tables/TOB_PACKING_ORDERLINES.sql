-- TOB_PACKING_ORDERLINES: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_PACKING_ORDERLINES (
    POL_ID bigint NOT NULL,
    PRIMARY KEY (POL_ID)
);
