-- TMT_SCHDLR_FREQUENCIES: the frequencies a scheduled task (e.g. an item's cycle count) can repeat at. Oracle VARCHAR2 as varchar.
CREATE TABLE TMT_SCHDLR_FREQUENCIES (
    SCFQ_CODE varchar(20) NOT NULL,
    SCFQ_NAME varchar(50),
    SCFQ_DESCRIPTION varchar(200),
    PRIMARY KEY (SCFQ_CODE)
);
