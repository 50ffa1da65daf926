-- TSC_USERS: ContextSecure (011 FensaLia); Oracle NUMBER as bigint, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TSC_USERS (
    USR_ID bigint NOT NULL AUTO_INCREMENT,
    USR_NAME varchar(50),
    USR_PASSWORD varchar(100),
    USR_DESCRIPTION varchar(200),
    USR_CREATED_BY varchar(50),
    USR_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    USR_MODIFIED_BY varchar(50),
    USR_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    USR_VERSION bigint NOT NULL DEFAULT 1,
    USR_DELETED varchar(1) DEFAULT 'N',
    USR_PWCHANGE_ON datetime,
    USR_LOCKED varchar(1),
    PRIMARY KEY (USR_ID)
);
