-- Maintenance seed (004 PrivaTo): the lists its screens offer (UoM, resource, rack and terminal types),
-- areas, docks, a strategy, a vehicle type and a customer category of depot 1 / owner 1, and a menu
-- entry (Maestros > Consultas) with its resource, granted to ADMINISTRADORES, for each query form
-- that 020_menu.sql does not list.
INSERT INTO TMT_UOM_TYPES (UOT_ID, UOT_NAME, UOT_CREATED_BY) VALUES (1, 'UNIDAD', 'admin'), (2, 'PESO', 'admin'), (3, 'LONGITUD', 'admin'), (4, 'VOLUMEN', 'admin');
INSERT INTO TSC_RESOURCE_TYPES (RST_ID, RST_NAME) VALUES (1, 'MENU'), (2, 'ACCION');
INSERT INTO TLY_RACK_TYPES (RCT_ID, RCT_CODE, RCT_DESCRIPTION, RCT_STATE, RCT_CREATED_BY) VALUES (1, 'SEL', 'SELECTIVO', 'A', 'admin'), (2, 'DIN', 'DRIVE-IN', 'A', 'admin');
INSERT INTO TLY_INPUT_AREAS (INA_ID, INA_NAME, INA_SECTION_ID, INA_STATE, INA_CREATED_BY) VALUES (1, 'RECIBO 1', 1, 'A', 'admin');
INSERT INTO TLY_SUPPLY_AREAS (RPA_ID, RPA_CODE, RPA_NAME, RPA_SECTION_ID, RPA_STATE, RPA_PARTIAL_ALLOCATED, RPA_CREATED_BY) VALUES (1, 'AB1', 'ABASTECIMIENTO 1', 1, 'A', 'N', 'admin');
INSERT INTO TLY_PICKING_AREAS (PKA_ID, PKA_CODE, PKA_NAME, PKA_SECTION_ID, PKA_SECOND_ROUND, PKA_STATE, PKA_CREATED_BY) VALUES (1, 'PK1', 'PICKING 1', 1, 'N', 'A', 'admin');
INSERT INTO TLY_PLATFORMS_AREAS (PTA_ID, PTA_CODE, PTA_DESCRIPTION, PTA_DEPOT_ID, PTA_STATE, PTA_CREATED_BY) VALUES (1, 'MN', 'MUELLES NORTE', 1, 'A', 'admin');
INSERT INTO TMT_TERMINAL_TYPES (TTT_ID, TTT_CODE, TTT_NAME, TTT_STATE, TTT_CREATED_BY) VALUES (1, 'RF', 'TERMINAL RF', 'A', 'admin'), (2, 'PC', 'ESTACION PC', 'A', 'admin');
INSERT INTO TMT_STRATEGIES (STR_ID, STR_NAME, STR_DESCRIPTION, STR_OWNER_ID, STR_DEPOT_ID, STR_TASK_TYPE_ID, STR_STATE, STR_CREATED_BY) VALUES (1, 'FIFO', 'PRIMERO EN ENTRAR, PRIMERO EN SALIR', 1, 1, 1, 'A', 'admin');
INSERT INTO TMT_VEHICLE_TYPES (VHT_ID, VHT_OWNER_ID, VHT_DEPOT_ID, VHT_CODE, VHT_NAME, VHT_CREATED_BY) VALUES (1, 1, 1, 'TM', 'TRACTOMULA', 'admin');
-- The UoMs and rack positions of 040_inventory.sql get the type, rack type, areas, owner and sizes the
-- maintenance screens read.
UPDATE TIN_UOMS SET UOM_TYPE_ID = 1 WHERE UOM_TYPE_ID IS NULL;
UPDATE TLY_RACK_POSITIONS SET RCP_MULTIREFERENCE = 'N', RCP_RACK_TYPE_ID = 1, RCP_INPUT_AREA_ID = 1, RCP_SUPPLY_AREA_ID = 1,
       RCP_PICKING_AREA_ID = 1, RCP_OWNER_ID = 1, RCP_ITEM_ID = 0, RCP_PIA = 'N', RCP_ALLOWED_LPNS = 1,
       RCP_WIDTH_SIZE = 120, RCP_HEIGHT_SIZE = 150, RCP_DEPTH_SIZE = 100
 WHERE RCP_RACK_TYPE_ID IS NULL;
INSERT INTO TMT_CUSTOMERS_CATEGORIES (CSTC_ID, CSTC_CODE, CSTC_NAME, CSTC_DESCRIPTION, CSTC_CREATED_BY) VALUES (1, 'MAY', 'MAYORISTA', 'CLIENTES MAYORISTAS', 'admin');

INSERT INTO TMT_MENU_ITEMS (MIT_ROOT_ID, MIT_NAME, MIT_TYPE_ID, MIT_SEQUENCE, MIT_ASSEMBLY_NAME, MIT_OBJECT_NAME, MIT_OBJECT_TYPE, MIT_SHOWDIALOG, MIT_CREATED_BY, MIT_DELETED)
SELECT c.MIT_ID, f.n, 1, f.s, 'PrivaTo.dll', f.o, 'WF', 'N', 'admin', 'N'
FROM (
  SELECT 'Query Tly Sections' AS n, 'QueryTlySectionsForm_Mod' AS o, 5200 AS s UNION ALL
  SELECT 'Query Tly Lanes' AS n, 'QueryTlyLanesForm_Mod' AS o, 5201 AS s UNION ALL
  SELECT 'Query Tly Rack Positions' AS n, 'QueryTlyRackPositionsForm_Mod' AS o, 5202 AS s UNION ALL
  SELECT 'Query Tly Platforms' AS n, 'QueryTlyPlatformsForm_Mod' AS o, 5203 AS s UNION ALL
  SELECT 'Query Tly Traffic Areas' AS n, 'QueryTlyTrafficAreasForm_Mod' AS o, 5204 AS s UNION ALL
  SELECT 'Query Tmt Terminal Types' AS n, 'QueryTmtTerminalTypesForm_Mod' AS o, 5205 AS s UNION ALL
  SELECT 'Query Tmt Item List' AS n, 'QueryTmtItemListForm_Mod' AS o, 5206 AS s UNION ALL
  SELECT 'Query Tmt Item List Values' AS n, 'QueryTmtItemListValuesForm_Mod' AS o, 5207 AS s UNION ALL
  SELECT 'Query Tmt Countries' AS n, 'QueryTmtCountriesForm_Mod' AS o, 5208 AS s UNION ALL
  SELECT 'Query Tmt Departments' AS n, 'QueryTmtDepartmentsForm_Mod' AS o, 5209 AS s UNION ALL
  SELECT 'Query Tmt Cities' AS n, 'QueryTmtCitiesForm_Mod' AS o, 5210 AS s UNION ALL
  SELECT 'Query Tmt Plants' AS n, 'QueryTmtPlantsForm_Mod' AS o, 5211 AS s UNION ALL
  SELECT 'Query Tmt Depots' AS n, 'QueryTmtDepotsForm_Mod' AS o, 5212 AS s UNION ALL
  SELECT 'Query Tmt Printer Users' AS n, 'QueryTmtPrinterUsersForm_Mod' AS o, 5213 AS s UNION ALL
  SELECT 'Query Tmt Stores' AS n, 'QueryTmtStoresForm_Mod' AS o, 5214 AS s UNION ALL
  SELECT 'Query Tmt Providers' AS n, 'QueryTmtProvidersForm_Mod' AS o, 5215 AS s UNION ALL
  SELECT 'Query Tmt Owners' AS n, 'QueryTmtOwnersForm_Mod' AS o, 5216 AS s UNION ALL
  SELECT 'Query Tmt Traffic Control' AS n, 'QueryTmtTrafficControlForm_Mod' AS o, 5217 AS s UNION ALL
  SELECT 'Query Tmt Truckers' AS n, 'QueryTmtTruckersForm_Mod' AS o, 5218 AS s UNION ALL
  SELECT 'Query Tmt Task Types Users' AS n, 'QueryTmtTaskTypesUsersForm_Mod' AS o, 5219 AS s UNION ALL
  SELECT 'Query Tmt Customers Categories' AS n, 'QueryTmtCustomersCategoriesForm' AS o, 5220 AS s
) f
JOIN TMT_MENU_ITEMS m ON m.MIT_NAME = '&Maestros' AND m.MIT_ROOT_ID IS NULL
JOIN TMT_MENU_ITEMS c ON c.MIT_ROOT_ID = m.MIT_ID AND c.MIT_NAME = 'Consultas'
WHERE NOT EXISTS (SELECT 1 FROM TMT_MENU_ITEMS x WHERE x.MIT_OBJECT_NAME = f.o);
INSERT INTO TSC_RESOURCES (RSC_NAME, RSC_DESCRIPTION, RSC_CREATED_BY, RSC_DELETED)
SELECT i.MIT_OBJECT_NAME, CONCAT('MENU: ', i.MIT_OBJECT_NAME), 'admin', 'N' FROM TMT_MENU_ITEMS i
WHERE i.MIT_ASSEMBLY_NAME = 'PrivaTo.dll' AND NOT EXISTS (SELECT 1 FROM TSC_RESOURCES r WHERE r.RSC_NAME = i.MIT_OBJECT_NAME);
-- The action resource that gives SecurityFormAdvanced its administrator tabs, granted to ADMINISTRADORES.
INSERT INTO TSC_RESOURCES (RSC_NAME, RSC_DESCRIPTION, RCS_TYPE_ID, RSC_CREATED_BY, RSC_DELETED) VALUES
 ('SecurityFormAdvancedAdminUsers', 'ACCION: ADMINISTRAR USUARIOS, GRUPOS Y RECURSOS', 2, 'admin', 'N');
INSERT INTO TSC_GROUP_RESOURCES (GRR_GROUP_ID, GRR_RESOURCE_ID, GRR_CREATED_BY, GRR_DELETED)
SELECT g.GRP_ID, r.RSC_ID, 'admin', 'N' FROM TSC_GROUPS g JOIN TSC_RESOURCES r
WHERE g.GRP_NAME = 'ADMINISTRADORES' AND r.RSC_NAME = 'SecurityFormAdvancedAdminUsers';
INSERT INTO TSC_GROUP_RESOURCES (GRR_GROUP_ID, GRR_RESOURCE_ID, GRR_CREATED_BY, GRR_DELETED)
SELECT g.GRP_ID, r.RSC_ID, 'admin', 'N' FROM TSC_GROUPS g JOIN TSC_RESOURCES r
WHERE g.GRP_NAME = 'ADMINISTRADORES' AND r.RSC_DESCRIPTION LIKE 'MENU: %'
  AND NOT EXISTS (SELECT 1 FROM TSC_GROUP_RESOURCES x WHERE x.GRR_GROUP_ID = g.GRP_ID AND x.GRR_RESOURCE_ID = r.RSC_ID);
