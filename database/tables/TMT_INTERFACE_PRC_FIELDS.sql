-- TMT_INTERFACE_PRC_FIELDS: the key fields of each row an interface run handled (e.g. ORDER = its number). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_INTERFACE_PRC_FIELDS (
    INPF_ID bigint NOT NULL AUTO_INCREMENT,
    INPF_PROCESS_ID bigint NOT NULL,
    INPF_KEY varchar(50),
    INPF_VALUE varchar(200),
    PRIMARY KEY (INPF_ID)
);
