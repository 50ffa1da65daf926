-- Customers seed (007): the record states and a few customers of owner 1 (PROPIETARIO A, 010_security.sql).
INSERT INTO TLY_STATE_TYPES (STT_CODE, STT_DESCRIPTION)
VALUES ('A', 'Activo'),
       ('I', 'Inactivo');
INSERT INTO TMT_CUSTOMERS (CST_ID, CST_OWNER_ID, CST_UID, CST_NAME, CST_CONTACT, CST_ADDRESS, CST_CITY_ID, CST_PHONE1, CST_EMAIL, CST_CODE, CST_EDIFACT, CST_STATE, CST_CREATED_BY, CST_DELETED)
VALUES (1, 1, '900100200-1', 'ALMACENES LA ECONOMIA', 'MARTA GOMEZ', 'CALLE 80 # 20-15', 1, '6015551001', 'compras@economia.example.com', 'C001', 'N', 'A', 'admin', 'N'),
       (2, 1, '900100300-2', 'DISTRIBUIDORA EL SOL', 'JUAN PEREZ', 'CARRERA 7 # 45-10', 1, '6015551002', 'pedidos@elsol.example.com', 'C002', 'N', 'A', 'admin', 'N'),
       (3, 1, '900100400-3', 'SUPERMERCADO LA ECONOMIA NORTE', 'ANA RUIZ', 'AV. 19 # 150-30', 1, '6015551003', 'norte@economia.example.com', 'C003', 'N', 'I', 'admin', 'N'),
       (4, 1, '900100500-4', 'FERRETERIA CENTRAL', 'LUIS DIAZ', 'CALLE 13 # 15-40', 1, '6015551004', 'ventas@ferreteria.example.com', 'C004', 'N', 'A', 'admin', 'N'),
       (5, 1, '900100600-5', 'COMERCIALIZADORA ANTIGUA', 'PEDRO LOPEZ', 'CALLE 26 # 68-90', 1, '6015551005', 'info@antigua.example.com', 'C005', 'N', 'A', 'admin', 'Y');
