-- TMT_INTERFACE_PRC_RESULTS: results of an interface run (success, error). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_INTERFACE_PRC_RESULTS (
    INPR_ID bigint NOT NULL,
    INPR_CODE varchar(20),
    INPR_NAME varchar(100),
    PRIMARY KEY (INPR_ID)
);
