-- TIN_SUMMARY_INSURANCES: the daily summary of the insured value of the stock per owner and depot
-- (010 SummaryInsurancesForm, InsurancesForm). -- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TIN_SUMMARY_INSURANCES (
    SMI_ID bigint NOT NULL AUTO_INCREMENT,
    SMI_OWNER_ID bigint NOT NULL,
    SMI_DEPOT_ID bigint NOT NULL,
    SMI_DATE datetime NOT NULL,
    SMI_QTY_REFERENCES decimal(18,6) NOT NULL DEFAULT 0,
    SMI_QTY decimal(18,6) NOT NULL DEFAULT 0,
    SMI_VALUE decimal(18,6) NOT NULL DEFAULT 0,
    SMI_INSURANCE_RATE decimal(18,6) NOT NULL DEFAULT 0,
    SMI_INSURANCE_VALUE decimal(18,6) NOT NULL DEFAULT 0,
    PRIMARY KEY (SMI_ID),
    KEY IX_TIN_SUMMARY_INSURANCES_DATE (SMI_OWNER_ID, SMI_DEPOT_ID, SMI_DATE)
);
