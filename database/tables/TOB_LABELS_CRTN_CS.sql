-- TOB_LABELS_CRTN_CS: the full cases (cajas) of a cartonized process: one row a case of one item of one order,
-- holding the item's packaging in units, numbered within the order (case n of m), with who printed its label and
-- when (009 CartonizacionCxsCajasForm). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_LABELS_CRTN_CS (
    LCS_ID bigint NOT NULL AUTO_INCREMENT,
    LCS_PRO_ID bigint NOT NULL,
    LCS_OBO_ID bigint NOT NULL,
    LCS_ITEM_ID bigint NOT NULL,
    LCS_LOT varchar(50),
    LCS_EACH_CASE decimal(18,6) NOT NULL,
    LCS_CURRENT_CASE bigint NOT NULL,
    LCS_CASE_COUNT bigint NOT NULL,
    LCS_PRINTING_BY varchar(50),
    LCS_PRINTING_ON datetime,
    PRIMARY KEY (LCS_ID),
    KEY IX_TOB_LABELS_CRTN_CS_PRO (LCS_PRO_ID, LCS_OBO_ID)
);
