-- Invoice files of 009's outbound order grid: owner 1, depot 1 reads them from the invoicing system's database through
-- this row (the password is TorreVo.Crypto.Encrypt("dalvodex", the key TobOutboundOrdersDao decrypts it with)); that
-- database is the invoicing stand-in of stubs/InvoicingSystem, which create.sh loads into this one.
INSERT INTO TMT_INTERFACE_DS (IDS_DEPOT_ID, IDS_DELETED, IDS_HOSTNAME, IDS_OWNER_ID, IDS_PASSWORD, IDS_PORT, IDS_SERVICE_NAME, IDS_USERNAME)
VALUES (1, 'N', '127.0.0.1', 1, 'ep7y92gTon9xTqWcczb9z8RktiXljZ/ut9CN367P1jc=', '3306', 'dalvodex', 'dalvodex');
