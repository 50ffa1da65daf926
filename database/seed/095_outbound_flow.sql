-- Outbound flow seed (009 ElvoVan, run from the menu): what an order needs to go from booking through picking,
-- packing slip and waybill in owner 1, depot 1 (plant 1).
-- A staging traffic area of section 1, which the process editor offers as its stage (location type 'Z') and the
-- picking tasks take as their destination.
INSERT INTO TLY_TRAFFIC_AREAS (TRA_ID, TRA_DEPOT_ID, TRA_CODE, TRA_DESCRIPTION, TRA_SECTION_ID, TRA_STATE, TRA_PICKING_ENABLED)
VALUES (1, 1, 'ZA1', 'ZONA DE ALISTAMIENTO 1', 1, 'A', 'Y');
-- Users' task types: admin takes picking tasks (PK) in owner 1, depot 1 (task screen, manage tasks).
INSERT INTO TMT_TASKTYPES_USERS (TTU_ID, TTU_OWNER_ID, TTU_DEPOT_ID, TTU_TASKTYPE_ID, TTU_USER_ID, TTU_WEIGHT, TTU_WEIGHTING, TTU_CREATED_BY)
VALUES (1, 1, 1, 1, 1, 1, 1, 'admin');
-- A truck of carrier 1 at plant 1, checked in and not out: the vehicle plate the packing slips are loaded on.
INSERT INTO TMT_TRUCKERS (TRK_ID, TRK_UID, TRK_NAME, TRK_CITY_ID, TRK_PHONE, TRK_STATE, TRK_CREATED_BY)
VALUES (1, '79123456', 'PEDRO RAMIREZ', 1, '3105550101', 'A', 'admin');
INSERT INTO TMT_TRAFFIC_CONTROL (TTC_ID, TTC_CARRIER_ID, TTC_TRUCKER_ID, TTC_PLANT_ID, TTC_VEHICLE_TYPE_ID, TTC_PLATE, TTC_DATE, TTC_CHECK_IN, TTC_STATE, TTC_CREATED_BY)
VALUES (1, 1, 1, 1, 1, 'TKL482', '2026-12-15 07:00:00', '2026-12-15 07:10:00', 'A', 'admin');
-- Dock 1 stands in dock area 1, which the packing slip screen lists its docks by.
UPDATE TLY_PLATFORMS SET PTF_PTFAREA_ID = 1 WHERE PTF_ID = 1;
-- The items' second SKUs are numeric codes (the scanner picking screen picks by the second SKU).
UPDATE TMT_ITEMS SET MAI_SKU2 = CONCAT('77010', MAI_ID) WHERE MAI_OWNER_ID = 1;
-- The seeded processes stage at the traffic area and their picking tasks end there, as the scanner screen expects of a task.
UPDATE TOB_PROCESS_ORDERS SET PRO_STAGE_TYPE = 'Z', PRO_STAGE_ID = 1 WHERE PRO_STAGE_TYPE IS NULL;
UPDATE TOB_PICKING_TASKS SET TPK_LOCATIONDST_TYPE = 'Z', TPK_LOCATIONDST_ID = 1, TPK_LOCATIONDST = 'ZONA DE ALISTAMIENTO 1' WHERE TPK_LOCATIONDST_ID IS NULL;
-- Two items whose codes are numbers, with their stock at the
-- staging area: LPN0003 holds 60 of 7702001 and 36 of 7702002.
INSERT INTO TMT_ITEMS (MAI_ID, MAI_OWNER_ID, MAI_SKU, MAI_SKU2, MAI_DESCRIPTION, MAI_ITEMTYPE_ID, MAI_PRICE,
                       MAI_UOM_HANDLING_ID, MAI_UOM_PACKING_ID, MAI_PACKAGING, MAI_UOM_TRACKING, MAI_UOM_INPUTS, MAI_UOM_OUTPUTS,
                       MAI_QA_STATE_DEFAULT, MAI_EAN13, MAI_UOM_SC_ID, MAI_CREATED_BY) VALUES
 (4, 1, '7702001', '770104', 'CAMISETA ALGODON TALLA M', 1, 25000, 1, 2, 12, 'UN', 'CJ', 'UN', 1, '7701234500042', 2, 'admin'),
 (5, 1, '7702002', '770105', 'PANTALON DRIL TALLA 32', 1, 68000, 1, 2, 6, 'UN', 'CJ', 'UN', 1, '7701234500059', 2, 'admin');
INSERT INTO TIN_LPNS (LPN_ID, LPN_CODE, LPN_TYPE, LPN_STATE, LPN_OWNER_ID, LPN_DEPOT_ID, LPN_LOCATION_TYPE, LPN_LOCATION_ID, LPN_INTERFACE, LPN_CREATED_BY) VALUES
 (3, 'LPN0003', 'PL', 'RI', 1, 1, 'Z', 1, 'CI', 'admin');
INSERT INTO TIN_LPNITEMS (LPI_ID, LPI_LPN_ID, LPI_ITEM_ID, LPI_UOM_ID, LPI_QTY, LPI_QTY_BOOKING, LPI_QA_STATE_ID, LPI_LOT, LPI_INBOUND_DATE, LPI_CREATED_BY) VALUES
 (4, 3, 4, 1, 60, 0, 1, NULL, '2026-12-01', 'admin'), (5, 3, 5, 1, 36, 0, 1, NULL, '2026-12-01', 'admin');
-- The dispatch task type: the packing slips made for a truck go on one task of it (PK_OUTBOUND.SP_CREATE_PACKING_SLIPS).
INSERT INTO TMT_TASK_TYPES (TTT_CODE, TTT_NAME) VALUES ('OB', 'DESPACHO');
