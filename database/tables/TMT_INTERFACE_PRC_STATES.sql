-- TMT_INTERFACE_PRC_STATES: states of an interface run (running, finished). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_INTERFACE_PRC_STATES (
    INPS_ID bigint NOT NULL,
    INPS_CODE varchar(20),
    INPS_NAME varchar(100),
    PRIMARY KEY (INPS_ID)
);
