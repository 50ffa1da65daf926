-- 050_inbound: what the inbound order forms of 008 work on, for owner 1 in depot 1 of 010_security.sql
-- and the items and units of 040_inventory.sql: the order states, inbound types (one asking for lot
-- and expiry, one for serials), suppliers, three orders with lines, and the label-printing right
-- (InboundOrdersPrintLabels) for ADMINISTRADORES.
INSERT INTO TIB_INBOUNDORDERS_ST (TIB_CODE, TIB_DESCRIPTION) VALUES
 ('PE', 'PENDIENTE'), ('UF', 'DESATENDIDA'), ('PR', 'EN PROCESO'), ('CO', 'COMPLETADA');
INSERT INTO TMT_INBOUND_TYPES (IBT_ID, IBT_OWNER_ID, IBT_DEPOT_ID, IBT_CODE, IBT_DESCRIPTION, IBT_STATE, IBT_LOT, IBT_EXPIRY_DATE,
                               IBT_CREATED_DATE, IBT_SERIAL, IBT_CREATED_BY, IBT_CREATED_ON, IBT_MODIFIED_BY, IBT_MODIFIED_ON, IBT_VERSION, IBT_DELETED) VALUES
 (1, 1, 1, 'COM', 'COMPRA NACIONAL', 'A', 'Y', 'Y', 'N', 'N', 'admin', '2026-01-05', 'admin', '2026-01-05', 1, 'N'),
 (2, 1, 1, 'DEV', 'DEVOLUCION', 'A', 'N', 'N', 'N', 'Y', 'admin', '2026-01-05', 'admin', '2026-01-05', 1, 'N'),
 (3, 1, 1, 'OLD', 'TIPO ANTERIOR', 'I', 'N', 'N', 'N', 'N', 'admin', '2026-01-05', 'admin', '2026-01-05', 1, 'N');
INSERT INTO TMT_PROVIDERS (PRV_ID, PRV_OWNER_ID, PRV_UID, PRV_NAME, PRV_CONTACT, PRV_CITY_ID, PRV_ADDRESS, PRV_PHONE1, PRV_EMAIL, PRV_STATE,
                           PRV_CREATED_BY, PRV_CREATED_ON, PRV_MODIFIED_BY, PRV_MODIFIED_ON, PRV_VERSION, PRV_DELETED) VALUES
 (1, 1, '900100200-1', 'FERRETERIA EL PERNO', 'COMPRAS', 1, 'CRA 30 # 12-40', '6015550300', 'ventas@perno.example.com', 'A', 'admin', '2026-01-05', 'admin', '2026-01-05', 1, 'N'),
 (2, 1, '900300400-2', 'LACTEOS DEL CAMPO', 'DESPACHOS', 1, 'AUTOPISTA NORTE KM 5', '6015550400', 'pedidos@lacteos.example.com', 'A', 'admin', '2026-01-05', 'admin', '2026-01-05', 1, 'N');
INSERT INTO TIB_INBOUND_ORDERS (IBO_ID, IBO_OWNER_ID, IBO_DEPOT_ID, IBO_ORDER, IBO_ORDER2, IBO_PURCHASE_ORDER, IBO_INVOICE, IBO_ORDER_DATE,
                                IBO_PROVIDER_ID, IBO_INBOUNDTYPE_ID, IBO_SERVICE_DATE, IBO_NOTE, IBO_STATE, IBO_INTERFACE,
                                IBO_CREATED_BY, IBO_CREATED_ON, IBO_MODIFIED_BY, IBO_MODIFIED_ON, IBO_VERSION, IBO_DELETED) VALUES
 (1, 1, 1, 'REC-0001', '', 'OC-5001', 'FV-7001', '2026-02-01', 1, 2, '2026-02-03', 'TORNILLERIA', 'PE', 'N', 'admin', '2026-02-01', 'admin', '2026-02-01', 1, 'N'),
 (2, 1, 1, 'REC-0002', '', 'OC-5002', 'FV-7002', '2026-02-02', 2, 1, '2026-02-04', 'LACTEOS', 'PE', 'N', 'admin', '2026-02-02', 'admin', '2026-02-02', 1, 'N'),
 (3, 1, 1, 'REC-0003', '', 'OC-5003', 'FV-7003', '2026-01-20', 1, 2, '2026-01-22', 'RECIBIDA', 'CO', 'Y', 'admin', '2026-01-20', 'admin', '2026-01-22', 3, 'N');
INSERT INTO TIB_INBOUND_ORDERLINES (IOL_ID, IOL_INORDER_ID, IOL_ITEM_ID, IOL_UOM_ID, IOL_QTY, IOL_QTY_CS, IOL_QTY_RECEIVED, IOL_QTY_RECEIVED_CS,
                                    IOL_PACKAGING, IOL_PRICE, IOL_TAXES, IOL_PRICETAX, IOL_VALUE, IOL_REFERENCE, IOL_STATE,
                                    IOL_CREATED_BY, IOL_CREATED_ON, IOL_MODIFIED_BY, IOL_MODIFIED_ON, IOL_VERSION, IOL_DELETED) VALUES
 (1, 1, 1, 1, 120, 10, 0, 0, 12, 150, 28.5, 178.5, 0, '', 'A', 'admin', '2026-02-01', 'admin', '2026-02-01', 1, 'N'),
 (2, 1, 2, 1, 48, 2, 0, 0, 24, 80, 15.2, 95.2, 0, '', 'A', 'admin', '2026-02-01', 'admin', '2026-02-01', 1, 'N'),
 (3, 2, 3, 1, 36, 6, 0, 0, 6, 3200, 0, 3200, 0, '', 'A', 'admin', '2026-02-02', 'admin', '2026-02-02', 1, 'N'),
 (4, 3, 1, 1, 24, 2, 24, 2, 12, 150, 28.5, 178.5, 0, '', 'A', 'admin', '2026-01-20', 'admin', '2026-01-22', 1, 'N');
INSERT INTO TSC_RESOURCES (RSC_NAME, RSC_DESCRIPTION, RSC_CREATED_BY, RSC_DELETED)
VALUES ('InboundOrdersPrintLabels', 'RECIBO: IMPRIMIR ETIQUETAS DE ORDENES', 'admin', 'N');
INSERT INTO TSC_GROUP_RESOURCES (GRR_GROUP_ID, GRR_RESOURCE_ID, GRR_CREATED_BY, GRR_DELETED)
SELECT 1, RSC_ID, 'admin', 'N' FROM TSC_RESOURCES WHERE RSC_NAME = 'InboundOrdersPrintLabels';
