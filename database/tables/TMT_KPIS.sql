-- TMT_KPIS: the indicators (003 SWMain indicators panel): name, image, and the query behind the detail grid,
-- whose rows carry KPI_OWNER_ID and KPI_DEPOT_ID.
CREATE TABLE TMT_KPIS (
    KPI_ID bigint NOT NULL AUTO_INCREMENT,
    KPI_NAME varchar(100),
    KPI_IMAGE longblob,
    KPI_SQL_BASE text,
    KPI_CREATED_BY varchar(50),
    KPI_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    KPI_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (KPI_ID)
);
