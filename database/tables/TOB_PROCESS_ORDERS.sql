-- TOB_PROCESS_ORDERS: the picking processes (waves) of outbound orders; a sub-process points at its root.
-- Their orders stand in TOB_PROCESS_ORDERLINES (009 process screens; 010 picking and transport reports).
-- Oracle NUMBER as bigint/decimal, VARCHAR2 as varchar, DATE as datetime.
CREATE TABLE TOB_PROCESS_ORDERS (
    PRO_ID bigint NOT NULL AUTO_INCREMENT,
    PRO_ROOT_ID bigint,
    PRO_OWNER_ID bigint NOT NULL,
    PRO_DEPOT_ID bigint NOT NULL,
    PRO_DESCRIPTION varchar(100),
    PRO_STATE varchar(5) NOT NULL DEFAULT 'PE',
    PRO_ENABLED varchar(1) DEFAULT 'N',
    PRO_TYPE_ID bigint,
    PRO_TYPE varchar(5),
    PRO_BOOKING_BPS varchar(1) DEFAULT 'N',
    PRO_STAGE_TYPE varchar(5),
    PRO_STAGE_ID bigint,
    PRO_CARTONIZE varchar(1) DEFAULT 'N',
    PRO_CREATED_BY varchar(50),
    PRO_CREATED_ON datetime NOT NULL DEFAULT CURRENT_TIMESTAMP,
    PRO_MODIFIED_BY varchar(50),
    PRO_MODIFIED_ON datetime DEFAULT CURRENT_TIMESTAMP,
    PRO_VERSION bigint DEFAULT 1,
    PRO_DELETED varchar(1) DEFAULT 'N',
    PRIMARY KEY (PRO_ID)
);
