-- TOB_TASKS: the dispatch tasks: which packing slip each task ships, in which process, with how many
-- cases and units (010 OutboundTasksForm). -- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_TASKS (
    TOB_ID bigint NOT NULL AUTO_INCREMENT,
    TOB_PACKING_SLIP_ID bigint NOT NULL,
    TOB_PROCESS_ID bigint,
    TOB_CASES decimal(18,6),
    TOB_QTY decimal(18,6),
    TOB_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PRIMARY KEY (TOB_ID)
);
