-- TOB_STRATEGIES: the outbound strategies of an owner and depot (006 CreateEditTobStrategiesForm); one may be the default. Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_STRATEGIES (
    STR_ID bigint NOT NULL AUTO_INCREMENT,
    STR_NAME varchar(200),
    STR_DESCRIPTION varchar(400),
    STR_OWNER_ID bigint NOT NULL,
    STR_DEPOT_ID bigint NOT NULL,
    STR_STATE varchar(2) DEFAULT 'A',
    STR_DEFAULT varchar(1) DEFAULT 'N',
    STR_CREATED_BY varchar(50),
    STR_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    STR_MODIFIED_BY varchar(50),
    STR_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    STR_VERSION bigint NOT NULL DEFAULT 1,
    STR_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (STR_ID)
);
