-- TOB_PICKING_TASKLINES: the picking lines of each task: order, item, source and destination LPN and
-- the quantity to pick and picked (010 PickingZoneTasksForm). -- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_PICKING_TASKLINES (
    TPL_ID bigint NOT NULL AUTO_INCREMENT,
    TPL_TASK_ID bigint NOT NULL,
    TPL_PROCESS_ID bigint NOT NULL,
    TPL_ORDER_ID bigint NOT NULL,
    TPL_ITEM_ID bigint NOT NULL,
    TPL_LPN_SRC varchar(50),
    TPL_LPN_DST varchar(50),
    TPL_QTY decimal(18,6) NOT NULL,
    TPL_QTY_SELECTED decimal(18,6) NOT NULL DEFAULT 0,
    TPL_COUNTER decimal(18,6),
    PRIMARY KEY (TPL_ID)
);
