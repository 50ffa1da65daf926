-- TMT_LABEL_TEXTS: the texts placed on a label (006 TextoEtiquetaDAO): position, font, size, rotation and style.
-- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar.
CREATE TABLE TMT_LABEL_TEXTS (
    LBT_ID bigint NOT NULL,
    LBT_LABEL_ID bigint NOT NULL,
    LBL_NAME varchar(100),
    LBT_TEXT varchar(400),
    LBT_X decimal(12,2),
    LBT_Y decimal(12,2),
    LBT_FONT_FAMILY varchar(100),
    LBT_FONT_SIZE bigint,
    LBT_HEIGHT decimal(12,2),
    LBT_ROTATION bigint,
    LBT_STYLE varchar(50),
    LBT_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (LBT_ID),
    KEY IX_TMT_LABEL_TEXTS_LBT_LABEL_ID (LBT_LABEL_ID)
);
