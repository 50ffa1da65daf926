-- TMT_INTERFACE_DS: the interface data source of an owner and depot, the database of the invoicing system that 009's
-- outbound order grid reads the invoice files from (host, port, service name, user and the password as
-- TorreVo.Crypto.Encrypt gives it). Oracle NUMBER as bigint, VARCHAR2 as varchar.
CREATE TABLE TMT_INTERFACE_DS (
    IDS_DEPOT_ID bigint NOT NULL,
    IDS_DELETED varchar(1) DEFAULT 'N',
    IDS_HOSTNAME varchar(100),
    IDS_OWNER_ID bigint,
    IDS_PASSWORD varchar(200),
    IDS_PORT varchar(10),
    IDS_SERVICE_NAME varchar(100),
    IDS_USERNAME varchar(100),
    KEY IX_TMT_INTERFACE_DS (IDS_OWNER_ID, IDS_DEPOT_ID)
);
