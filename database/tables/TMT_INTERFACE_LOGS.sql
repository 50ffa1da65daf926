-- TMT_INTERFACE_LOGS: the messages an interface run (TMT_INTERFACE_PROCESS) wrote. Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_INTERFACE_LOGS (
    INL_ID bigint NOT NULL AUTO_INCREMENT,
    INL_INTPROCESS_ID bigint NOT NULL,
    INL_DESCRIPTION varchar(1000),
    PRIMARY KEY (INL_ID)
);
