-- TOB_OUTBOUND_TASKS: the dispatch tasks: which packing slip each task ships, in which process, with how many
-- cases and units (010 OutboundTasksForm), the warehouse task of TMT_TASKS that carries it (TOB_TASK_ID) and
-- where it goes (type, id, name) (009 outbound task query). -- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_OUTBOUND_TASKS (
    TOB_ID bigint NOT NULL AUTO_INCREMENT,
    TOB_TASK_ID bigint,
    TOB_PACKING_SLIP_ID bigint NOT NULL,
    TOB_PROCESS_ID bigint,
    TOB_CASES decimal(18,6),
    TOB_QTY decimal(18,6),
    TOB_LOCATIONDST_TYPE varchar(5),
    TOB_LOCATIONDST_ID bigint,
    TOB_LOCATIONDST varchar(100),
    TOB_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PRIMARY KEY (TOB_ID),
    UNIQUE KEY (TOB_TASK_ID)
);
