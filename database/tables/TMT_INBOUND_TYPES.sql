-- TMT_INBOUND_TYPES: ContextInbound (008 SWInbound); Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_INBOUND_TYPES (
    IBT_ID bigint NOT NULL,
    IBT_OWNER_ID bigint NOT NULL,
    IBT_DEPOT_ID bigint NOT NULL,
    IBT_CODE varchar(20),
    IBT_DESCRIPTION varchar(100),
    IBT_STATE varchar(1),
    IBT_LOT varchar(1),
    IBT_EXPIRY_DATE varchar(1),
    IBT_CREATED_DATE varchar(1),
    IBT_SERIAL varchar(1),
    IBT_DEFAULT_QA_STATE_ID bigint,
    IBT_CREATED_BY varchar(50),
    IBT_CREATED_ON datetime NOT NULL,
    IBT_MODIFIED_BY varchar(50),
    IBT_MODIFIED_ON datetime NOT NULL,
    IBT_VERSION bigint NOT NULL,
    IBT_DELETED varchar(1),
    PRIMARY KEY (IBT_ID)
);
