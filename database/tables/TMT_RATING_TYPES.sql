-- TMT_RATING_TYPES: the rating scales of an owner and depot, each with its colour (006 rating types; 003's
-- panels colour users, tasks and indicators with them).
CREATE TABLE TMT_RATING_TYPES (
    RTYP_ID bigint NOT NULL AUTO_INCREMENT,
    RTYP_OWNER_ID bigint NOT NULL,
    RTYP_DEPOT_ID bigint NOT NULL,
    RTYP_NAME varchar(50),
    RTYP_DESCRIPTION varchar(200),
    RTYP_COLOR_ARGB varchar(20),
    RTYP_COLOR_NAME varchar(50),
    RTYP_CREATED_BY varchar(50),
    RTYP_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    RTYP_MODIFIED_BY varchar(50),
    RTYP_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    RTYP_VERSION bigint NOT NULL DEFAULT 1,
    RTYP_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (RTYP_ID)
);
