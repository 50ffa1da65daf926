-- TOB_OUTBOUNDTASK_TYPES: the kinds of dispatch task an owner-depot may use (TMT_OWNER_DEPOTS.ODP_OTT_ID). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_OUTBOUNDTASK_TYPES (
    OTT_ID bigint NOT NULL,
    OTT_NAME varchar(100),
    PRIMARY KEY (OTT_ID)
);
