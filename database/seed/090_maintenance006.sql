-- 006 SWMAINTENANCE seed: the assemblies the menu administration may point a menu item at (TMT_ASSEMBLIES,
-- the DLLs beside Dalvodex.exe whose forms MenuFrm opens), with the name shown in its list.
INSERT INTO TMT_ASSEMBLIES (TAS_NAME, TAS_ALIAS) VALUES
('SWInventory.dll', 'Inventario'),
('PrivaTo.dll', 'Maestros'),
('SWMAINTENANCE.dll', 'Mantenimiento'),
('SWMTCEOBJECTS.dll', 'Objetos de mantenimiento'),
('SWInbound.dll', 'Recepción'),
('ElvoVan.dll', 'Despachos'),
('DalvaTro.dll', 'Reportes');

-- The kinds of EAN an EAN structure is written for.
INSERT INTO TMT_EANS (EAN_ID, EAN_CODE, EAN_DESCRIPTION) VALUES
(1, 'EAN13', 'EAN-13'), (2, 'EAN14', 'EAN-14 (DUN-14)'), (3, 'EAN8', 'EAN-8'), (4, 'EAN128', 'GS1-128');

-- Interface runs: their states and results, and the SAP billing interfaces of owner 1 in depot 1.
INSERT INTO TMT_INTERFACE_PRC_STATES (INPS_ID, INPS_CODE, INPS_NAME) VALUES (1, 'RUN', 'En proceso'), (2, 'END', 'Terminado');
INSERT INTO TMT_INTERFACE_PRC_RESULTS (INPR_ID, INPR_CODE, INPR_NAME) VALUES (1, 'OK', 'Exitoso'), (2, 'ERR', 'Con errores');
INSERT INTO TMT_INTERFACES (INT_OWNER_ID, INT_DEPOT_ID, INT_CODE, INT_NAME) VALUES
(1, 1, 'SAP_IB', 'SAP - Facturación de recepciones'), (1, 1, 'SAP_OB', 'SAP - Facturación de despachos');

-- Data types of the restriction engine (RDT_QUOTE: what encloses a constant of the type in a rule's syntax).
INSERT INTO TMT_RESTRICTION_DATATYPES (RDT_ID, RDT_NAME, RDT_ALIAS, RDT_QUOTE, RDT_STATE, RDT_CREATED_BY) VALUES
(1, 'NUMBER', 'Número', '', 'A', 'admin'), (2, 'VARCHAR2', 'Texto', '''', 'A', 'admin'), (3, 'DATE', 'Fecha', '''', 'A', 'admin');

-- How a rule takes the quantity, and the labels a picking rule may print.
INSERT INTO TMT_RULE_QUANTITY_FUNCTIONS (RQF_ID, RQF_NAME, RQF_TASK_TYPE_ID) VALUES
(1, 'Cantidad del pedido', 1), (2, 'Estiba completa', 1), (3, 'Capacidad de la ubicación', 2);
INSERT INTO TMT_PICK_LABEL_TYPES (PLT_ID, PLT_CODE, PLT_NAME, PLT_DESCRIPTION) VALUES
(1, 'ORD', 'Por pedido', 'Una etiqueta por pedido'), (2, 'SKU', 'Por material', 'Una etiqueta por material');

-- The parts an EAN structure of owner 1 in depot 1 may cut from a code.
INSERT INTO TMT_EAN_STRUCTURE_OBJECTS (STRO_OWNER_ID, STRO_DEPOT_ID, STRO_NAME, STRO_ALIAS, STRO_DESCRIPTION) VALUES
(1, 1, 'PREFIX', 'Prefijo', 'Prefijo de la empresa'), (1, 1, 'SKU', 'Material', 'Código del material'),
(1, 1, 'WEIGHT', 'Peso', 'Peso variable'), (1, 1, 'CHECK', 'Dígito de control', 'Dígito de control');

-- The kinds of location an LPN may stand in (U rack position, M dock, Z traffic area), offered by the owner-depot parameters.
INSERT INTO TLY_LOCATION_TYPES (LCT_CODE, LCT_DESCRIPTION) VALUES ('U', 'Ubicación'), ('M', 'Muelle'), ('Z', 'Zona de tránsito');

-- The kinds of dispatch task.
INSERT INTO TOB_OUTBOUNDTASK_TYPES (OTT_ID, OTT_NAME) VALUES (1, 'Despacho por pedido'), (2, 'Despacho por ruta'), (3, 'Despacho consolidado');

-- A process order type of owner 1 in depot 1, which the owner-depot parameters offer.
INSERT INTO TOB_PROCESS_ORDER_TYPES (POT_OWNER_ID, POT_DEPOT_ID, POT_CODE, POT_NAME, POT_DESCRIPTION, POT_SPLIT, POT_PACKING, POT_STAGE_ALLOCATION, POT_CREATED_BY)
VALUES (1, 1, 'STD', 'Estándar', 'Orden de proceso estándar', 'N', 'Y', 'N', 'admin');

-- The frequencies that an item's cycle counts repeat at.
INSERT INTO TMT_SCHDLR_FREQUENCIES (SCFQ_CODE, SCFQ_NAME, SCFQ_DESCRIPTION) VALUES
 ('D', 'Diario', 'Cada día'), ('W', 'Semanal', 'Cada semana'), ('M', 'Mensual', 'Cada mes');

-- A quality state of owner 1 in depot 1, which the item master offers as an item's initial state.
INSERT INTO TMT_QA_STATES (QST_OWNER_ID, QST_DEPOT_ID, QST_QA_TYPE_CODE, QST_CODE, QST_NAME, QST_CREATED_BY) VALUES (1, 1, '1', 'LIB', 'LIBERADO', 'admin');
