-- TIN_INVTASKLINES: the locations a count order counts, with the quantity the system held there when the
-- line was made and the quantity counted (NULL until counted).
CREATE TABLE TIN_INVTASKLINES (
    ITL_ID bigint NOT NULL AUTO_INCREMENT,
    ITL_TASK_ID bigint NOT NULL,
    ITL_LOCATION_TYPE varchar(1) NOT NULL DEFAULT 'U',
    ITL_LOCATION_ID bigint NOT NULL,
    ITL_QTY_SYSTEM decimal(18,4) NOT NULL DEFAULT 0,
    ITL_QTY_COUNTED decimal(18,4),
    ITL_COUNTED_BY varchar(50),
    ITL_COUNTED_ON datetime,
    ITL_CREATED_BY varchar(50),
    ITL_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PRIMARY KEY (ITL_ID),
    UNIQUE KEY UX_TIN_INVTASKLINES (ITL_TASK_ID, ITL_LOCATION_TYPE, ITL_LOCATION_ID)
);
