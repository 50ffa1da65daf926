-- TMT_DEPARTMENTS: the departments (regions) of each country; TMT_CITIES.CIT_DEP_ID points here
-- (010 city search). -- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TMT_DEPARTMENTS (
    DEP_ID bigint NOT NULL AUTO_INCREMENT,
    DEP_CODE varchar(20),
    DEP_NAME varchar(100),
    DEP_ABBR varchar(10),
    DEP_COUNTRY_ID bigint NOT NULL,
    DEP_STATE varchar(1) DEFAULT 'A',
    DEP_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (DEP_ID),
    KEY IX_TMT_DEPARTMENTS_COUNTRY (DEP_COUNTRY_ID)
);
