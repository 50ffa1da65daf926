-- TOB_LABELS_CRTN_CM: the mixed cases (saldos) of a cartonized process: the units of an order that fill no full
-- case, packed together, one row a case with its units, numbered within the order (case n of m), with who printed
-- its label and when (009 CartonizacionCxsSaldosForm). Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_LABELS_CRTN_CM (
    LCM_ID bigint NOT NULL AUTO_INCREMENT,
    LCM_PRO_ID bigint NOT NULL,
    LCM_OBO_ID bigint NOT NULL,
    LCM_EACH_QTY decimal(18,6) NOT NULL,
    LCM_CURRENT_CASE bigint NOT NULL,
    LCM_CASE_COUNT bigint NOT NULL,
    LCM_PRINTING_BY varchar(50),
    LCM_PRINTING_ON datetime,
    PRIMARY KEY (LCM_ID),
    KEY IX_TOB_LABELS_CRTN_CM_PRO (LCM_PRO_ID, LCM_OBO_ID)
);
