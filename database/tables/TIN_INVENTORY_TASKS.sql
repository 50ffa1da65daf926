-- TIN_INVENTORY_TASKS: the count orders of a physical inventory (EditTinInventories, 002): one per user and
-- count number (1 = first count, 2.. = recounts), pending (PE) until activated (AC) for the terminals.
CREATE TABLE TIN_INVENTORY_TASKS (
    INVT_TASK_ID bigint NOT NULL AUTO_INCREMENT,
    INVT_TASK_INVENTORY_ID bigint NOT NULL,
    INVT_TASK_COUNT bigint NOT NULL DEFAULT 1,
    INVT_TASK_USER varchar(50) NOT NULL,
    INVT_TASK_STATE varchar(2) NOT NULL DEFAULT 'PE',
    INVT_TASK_CREATED_BY varchar(50),
    INVT_TASK_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    INVT_TASK_MODIFIED_BY varchar(50),
    INVT_TASK_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    INVT_TASK_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (INVT_TASK_ID),
    KEY IX_TIN_INVENTORY_TASKS_INVT (INVT_TASK_INVENTORY_ID, INVT_TASK_COUNT)
);
