-- TMT_LABELS: the labels an owner designs (006 label designer: EtiquetaDAO, TmtLabelSettingsDao), size in dots.
-- Oracle NUMBER as bigint, VARCHAR2 as varchar.
CREATE TABLE TMT_LABELS (
    LBL_ID bigint NOT NULL,
    LBL_OWNER_ID bigint,
    LBL_NAME varchar(100),
    LBL_WIDTH bigint,
    LBL_HEIGHT bigint,
    LBL_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (LBL_ID)
);
