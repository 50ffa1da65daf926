-- TMT_INTERFACE_PROCESS: the runs of an interface: input file or billed date range, state and result. Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_INTERFACE_PROCESS (
    INP_ID bigint NOT NULL AUTO_INCREMENT,
    INP_INTERFACE_ID bigint NOT NULL,
    INP_OWNER_ID bigint NOT NULL,
    INP_DEPOT_ID bigint NOT NULL,
    INP_INPUT_FILE varchar(400),
    INP_DATE_START datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    INP_DATE_END datetime,
    INP_STATE_ID bigint NOT NULL DEFAULT 1,
    INP_RESULT_ID bigint NOT NULL DEFAULT 1,
    INP_MOVEMENT_TYPE varchar(20),
    INP_CREATED_BY varchar(50),
    PRIMARY KEY (INP_ID)
);
