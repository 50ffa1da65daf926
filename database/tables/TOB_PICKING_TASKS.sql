-- TOB_PICKING_TASKS: the picking tasks of a process (009 task screen): each one is a warehouse task of
-- TMT_TASKS (TPK_TASK_ID; its lines in TOB_PICKING_TASKLINES point at that task), with the line being
-- picked and the destination (type, id, name) of what is picked. PKT_ID, the key 004's maintenance model
-- maps, is the same id. Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_PICKING_TASKS (
    TPK_ID bigint NOT NULL,
    PKT_ID bigint AS (TPK_ID) PERSISTENT,
    TPK_TASK_ID bigint,
    TPK_PROCESS_ORDER_ID bigint,
    TPK_CURRENTLINE_ID bigint,
    TPK_LOCATIONDST_TYPE varchar(5),
    TPK_LOCATIONDST_ID bigint,
    TPK_LOCATIONDST varchar(100),
    TPK_CREATED_BY varchar(50),
    TPK_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    TPK_MODIFIED_BY varchar(50),
    TPK_MODIFIED_ON datetime DEFAULT CURRENT_TIMESTAMP,
    TPK_VERSION bigint DEFAULT 1,
    PRIMARY KEY (TPK_ID),
    UNIQUE KEY (PKT_ID)
);
