-- TIB_INBOUNDORDERS_ST: ContextInbound (008 SWInbound); Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TIB_INBOUNDORDERS_ST (
    TIB_CODE varchar(2) NOT NULL,
    TIB_DESCRIPTION varchar(100),
    PRIMARY KEY (TIB_CODE)
);
