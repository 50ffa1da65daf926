-- TMT_EAN_STRUCTURE: structures of the EAN codes of an owner and depot: which EAN and its length (006 EAN structures). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_EAN_STRUCTURE (
    ESTR_ID bigint NOT NULL AUTO_INCREMENT,
    ESTR_OWNER_ID bigint NOT NULL,
    ESTR_DEPOT_ID bigint NOT NULL,
    ESTR_EAN_ID bigint NOT NULL,
    ESTR_EAN_LENGTH decimal(10,0),
    ESTR_DESCRIPTION varchar(200),
    ESTR_CREATED_BY varchar(50),
    ESTR_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    ESTR_MODIFIED_BY varchar(50),
    ESTR_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    ESTR_VERSION bigint NOT NULL DEFAULT 1,
    ESTR_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (ESTR_ID)
);
