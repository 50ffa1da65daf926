-- TRP_VERSION_CONTROL: the enabled program versions by type ('UI' desktop, 'RF' handheld) and the
-- repository URL that AutoUpdate installs each from (003 SWMain).
CREATE TABLE TRP_VERSION_CONTROL (
    VCT_ID bigint NOT NULL,
    VCT_TYPE varchar(10),
    VCT_APP_VERSION varchar(50),
    VCT_ENABLED varchar(1),
    VCT_REPOSITORY_URL varchar(500),
    VCT_CREATED_BY varchar(50),
    VCT_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    VCT_MODIED_BY varchar(50),
    VCT_MODIFIED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    VCT_DELETED varchar(1) DEFAULT 'N',
    VCT_VERSION smallint NOT NULL DEFAULT 1,
    PRIMARY KEY (VCT_ID)
);
