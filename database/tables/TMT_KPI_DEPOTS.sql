-- TMT_KPI_DEPOTS: an indicator's current and target value in an owner and depot, and the rating scale that
-- colours it (003 SWMain indicators panel; 006 rating depots).
CREATE TABLE TMT_KPI_DEPOTS (
    KPID_ID bigint NOT NULL AUTO_INCREMENT,
    KPID_KPI_ID bigint NOT NULL,
    KPID_OWNER_ID bigint NOT NULL,
    KPID_DEPOT_ID bigint NOT NULL,
    KPID_RATING_TYPE_ID bigint,
    KPID_CURRENT_VALUE decimal(18,4),
    KPID_TARGET_VALUE decimal(18,4),
    KPID_CREATED_BY varchar(50),
    KPID_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    KPID_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (KPID_ID)
);
