-- TLY_STATE_TYPES: the record states offered in the state filters (007 TmtStateTypes).
CREATE TABLE TLY_STATE_TYPES (
    STT_CODE varchar(1) NOT NULL,
    STT_DESCRIPTION varchar(50),
    PRIMARY KEY (STT_CODE)
);
