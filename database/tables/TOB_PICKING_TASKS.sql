-- TOB_PICKING_TASKS: maintenance table of ContextMaintenance (004 PrivaTo). Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_PICKING_TASKS (
    PKT_ID bigint NOT NULL,
    PRIMARY KEY (PKT_ID)
);
