-- TOB_PROCESS: the picking processes (waves) of outbound orders; a sub-process points at its root
-- (010 picking and transport reports). -- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_PROCESS (
    PRO_ID bigint NOT NULL AUTO_INCREMENT,
    PRO_ROOT_ID bigint,
    PRO_OWNER_ID bigint NOT NULL,
    PRO_DEPOT_ID bigint NOT NULL,
    PRO_DESCRIPTION varchar(100),
    PRO_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PRO_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (PRO_ID)
);
