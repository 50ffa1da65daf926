-- TMT_RULE_QUANTITY_FUNCTIONS: how a rule of a task type takes the quantity (whole pallet, units ...). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_RULE_QUANTITY_FUNCTIONS (
    RQF_ID bigint NOT NULL,
    RQF_NAME varchar(100),
    RQF_TASK_TYPE_ID bigint,
    RQF_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (RQF_ID)
);
