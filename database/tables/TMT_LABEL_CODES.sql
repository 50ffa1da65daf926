-- TMT_LABEL_CODES: the bar codes placed on a label (006 CodigoEtiquetaDAO): position, code type, height, rotation
-- and bar widths. Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar.
CREATE TABLE TMT_LABEL_CODES (
    LBC_ID bigint NOT NULL,
    LBC_LABEL_ID bigint NOT NULL,
    LBC_NAME varchar(100),
    LBC_CODE varchar(400),
    LBC_X decimal(12,2),
    LBC_Y decimal(12,2),
    LBC_CODE_TYPE varchar(50),
    LBC_HEIGHT decimal(12,2),
    LBC_ROTATION bigint,
    LBC_NARROW_BAR bigint,
    LBC_WIDE_BAR bigint,
    LBC_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (LBC_ID),
    KEY IX_TMT_LABEL_CODES_LBC_LABEL_ID (LBC_LABEL_ID)
);
