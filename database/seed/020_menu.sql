-- Main menu seed (003 SWMain MenuFrm): the entry types, one menu per part with an entry for every form that
-- has a New(SecurityContext) constructor (MIT_ASSEMBLY_NAME = its DLL in the program folder; grouped by kind
-- where a part has many), each form's resource granted to ADMINISTRADORES, and AppNodeSelector (Tools > Options).
INSERT INTO TMT_MENUITEM_TYPES (MIT_ID, MIT_NAME, MIT_CREATED_BY) VALUES (1, 'ToolStripMenuItem', 'admin'), (2, 'ToolStripSeparator', 'admin');
INSERT INTO TMT_MENU_ITEMS (MIT_ID, MIT_ROOT_ID, MIT_NAME, MIT_TYPE_ID, MIT_SEQUENCE, MIT_ASSEMBLY_NAME, MIT_OBJECT_NAME, MIT_OBJECT_TYPE, MIT_SHOWDIALOG, MIT_CREATED_BY, MIT_DELETED) VALUES
(1, NULL, '&Inventario', 1, 1000, NULL, NULL, NULL, 'N', 'admin', 'N'),
(2, 1, 'Generate Tin Lpns Form', 1, 1101, 'SWInventory.dll', 'GenerateTinLpnsForm', 'WF', 'N', 'admin', 'N'),
(3, 1, 'Query Tin Inventories', 1, 1102, 'SWInventory.dll', 'QueryTinInventories', 'WF', 'N', 'admin', 'N'),
(4, 1, 'Transfers Lpn Form Mod', 1, 1103, 'SWInventory.dll', 'TransfersLpnForm_Mod', 'WF', 'N', 'admin', 'N'),
(5, NULL, '&Maestros', 1, 5000, NULL, NULL, NULL, 'N', 'admin', 'N'),
(6, 5, 'Crear y editar', 1, 5001, NULL, NULL, NULL, 'N', 'admin', 'N'),
(7, 6, 'Create Tly Rack Positions Form Mod', 1, 5101, 'PrivaTo.dll', 'CreateTlyRackPositionsForm_Mod', 'WF', 'N', 'admin', 'N'),
(8, 5, 'Búsquedas', 1, 5002, NULL, NULL, NULL, 'N', 'admin', 'N'),
(9, 8, 'Find Tin Uoms Form', 1, 5102, 'PrivaTo.dll', 'FindTinUomsForm', 'WF', 'N', 'admin', 'N'),
(10, 8, 'Find Tly Input Areas Form', 1, 5103, 'PrivaTo.dll', 'FindTlyInputAreasForm', 'WF', 'N', 'admin', 'N'),
(11, 8, 'Find Tly Picking Areas Form', 1, 5104, 'PrivaTo.dll', 'FindTlyPickingAreasForm', 'WF', 'N', 'admin', 'N'),
(12, 8, 'Find Tly Supply Areas Form', 1, 5105, 'PrivaTo.dll', 'FindTlySupplyAreasForm', 'WF', 'N', 'admin', 'N'),
(13, 8, 'Find Tmt Owner CEForm', 1, 5106, 'PrivaTo.dll', 'FindTmtOwnerCEForm', 'WF', 'N', 'admin', 'N'),
(14, 5, 'Interfaces', 1, 5003, NULL, NULL, NULL, 'N', 'admin', 'N'),
(15, 14, 'Interface Customers Form3', 1, 5107, 'PrivaTo.dll', 'InterfaceCustomersForm3', 'WF', 'N', 'admin', 'N'),
(16, 14, 'Interface Customers MDI', 1, 5108, 'PrivaTo.dll', 'InterfaceCustomersMDI', 'WF', 'Y', 'admin', 'N'),
(17, 14, 'Interface Stores Form3', 1, 5109, 'PrivaTo.dll', 'InterfaceStoresForm3', 'WF', 'N', 'admin', 'N'),
(18, 14, 'Interface Stores MDI', 1, 5110, 'PrivaTo.dll', 'InterfaceStoresMDI', 'WF', 'Y', 'admin', 'N'),
(19, 5, 'Consultas', 1, 5004, NULL, NULL, NULL, 'N', 'admin', 'N'),
(20, 19, 'Query Tin Uoms Form Mod', 1, 5111, 'PrivaTo.dll', 'QueryTinUomsForm_Mod', 'WF', 'N', 'admin', 'N'),
(21, 19, 'Query Tly Input Areas Form Mod', 1, 5112, 'PrivaTo.dll', 'QueryTlyInputAreasForm_Mod', 'WF', 'N', 'admin', 'N'),
(22, 19, 'Query Tly Picking Areas Form Mod', 1, 5113, 'PrivaTo.dll', 'QueryTlyPickingAreasForm_Mod', 'WF', 'N', 'admin', 'N'),
(23, 19, 'Query Tly Platforms Areas Form Mod', 1, 5114, 'PrivaTo.dll', 'QueryTlyPlatformsAreasForm_Mod', 'WF', 'N', 'admin', 'N'),
(24, 19, 'Query Tly Rack Types Form Mod', 1, 5115, 'PrivaTo.dll', 'QueryTlyRackTypesForm_Mod', 'WF', 'N', 'admin', 'N'),
(25, 19, 'Query Tly Supply Areas Form Mod', 1, 5116, 'PrivaTo.dll', 'QueryTlySupplyAreasForm_Mod', 'WF', 'N', 'admin', 'N'),
(26, 19, 'Query Tmt Carriers Form Mod', 1, 5117, 'PrivaTo.dll', 'QueryTmtCarriersForm_Mod', 'WF', 'N', 'admin', 'N'),
(27, 19, 'Query Tmt Cases Types Form Mod', 1, 5118, 'PrivaTo.dll', 'QueryTmtCasesTypesForm_Mod', 'WF', 'N', 'admin', 'N'),
(28, 19, 'Query Tmt Customers Form Mod', 1, 5119, 'PrivaTo.dll', 'QueryTmtCustomersForm_Mod', 'WF', 'N', 'admin', 'N'),
(29, 19, 'Query Tmt Inbound Types Form Mod', 1, 5120, 'PrivaTo.dll', 'QueryTmtInboundTypesForm_Mod', 'WF', 'N', 'admin', 'N'),
(30, 19, 'Query Tmt Incident Types Form Mod', 1, 5121, 'PrivaTo.dll', 'QueryTmtIncidentTypesForm_Mod', 'WF', 'N', 'admin', 'N'),
(31, 19, 'Query Tmt Item Types Form Mod', 1, 5122, 'PrivaTo.dll', 'QueryTmtItemTypesForm_Mod', 'WF', 'N', 'admin', 'N'),
(32, 19, 'Query Tmt Outbound Types Form Mod', 1, 5123, 'PrivaTo.dll', 'QueryTmtOutboundTypesForm_Mod', 'WF', 'N', 'admin', 'N'),
(33, 19, 'Query Tmt Printers Form Mod', 1, 5124, 'PrivaTo.dll', 'QueryTmtPrintersForm_Mod', 'WF', 'N', 'admin', 'N'),
(34, 19, 'Query Tmt Task Types Config Form Mod', 1, 5125, 'PrivaTo.dll', 'QueryTmtTaskTypesConfigForm_Mod', 'WF', 'N', 'admin', 'N'),
(35, 19, 'Query Tmt Terminals Form Mod', 1, 5126, 'PrivaTo.dll', 'QueryTmtTerminalsForm_Mod', 'WF', 'N', 'admin', 'N'),
(36, 5, 'Otros', 1, 5005, NULL, NULL, NULL, 'N', 'admin', 'N'),
(37, 36, 'Security Form', 1, 5127, 'PrivaTo.dll', 'SecurityForm', 'WF', 'N', 'admin', 'N'),
(38, 36, 'Security Form Advanced', 1, 5128, 'PrivaTo.dll', 'SecurityFormAdvanced', 'WF', 'N', 'admin', 'N'),
(39, 36, 'Security Form Basic', 1, 5129, 'PrivaTo.dll', 'SecurityFormBasic', 'WF', 'N', 'admin', 'N'),
(40, 36, 'Security Form', 1, 5130, 'PrivaTo.dll', 'SecurityForm_', 'WF', 'N', 'admin', 'N'),
(41, NULL, 'Ad&ministración', 1, 41000, NULL, NULL, NULL, 'N', 'admin', 'N'),
(42, 41, 'Crear y editar', 1, 41001, NULL, NULL, NULL, 'N', 'admin', 'N'),
(43, 42, 'Create Process Interface Sap Form', 1, 41101, 'SWMAINTENANCE.dll', 'CreateProcessInterfaceSapForm', 'WF', 'N', 'admin', 'N'),
(44, 41, 'Interfaces', 1, 41002, NULL, NULL, NULL, 'N', 'admin', 'N'),
(45, 44, 'Interface Invoice Form3', 1, 41102, 'SWMAINTENANCE.dll', 'InterfaceInvoiceForm3', 'WF', 'N', 'admin', 'N'),
(46, 44, 'Interface Invoice Form4', 1, 41103, 'SWMAINTENANCE.dll', 'InterfaceInvoiceForm4', 'WF', 'N', 'admin', 'N'),
(47, 44, 'Interface Invoice MDI', 1, 41104, 'SWMAINTENANCE.dll', 'InterfaceInvoiceMDI', 'WF', 'Y', 'admin', 'N'),
(48, 44, 'Interface Items Code Form3', 1, 41105, 'SWMAINTENANCE.dll', 'InterfaceItemsCodeForm3', 'WF', 'N', 'admin', 'N'),
(49, 44, 'Interface Items Code Form4', 1, 41106, 'SWMAINTENANCE.dll', 'InterfaceItemsCodeForm4', 'WF', 'N', 'admin', 'N'),
(50, 44, 'Interface Items Code MDI', 1, 41107, 'SWMAINTENANCE.dll', 'InterfaceItemsCodeMDI', 'WF', 'Y', 'admin', 'N'),
(51, 44, 'Interface Items Form3', 1, 41108, 'SWMAINTENANCE.dll', 'InterfaceItemsForm3', 'WF', 'N', 'admin', 'N'),
(52, 44, 'Interface Items Form4', 1, 41109, 'SWMAINTENANCE.dll', 'InterfaceItemsForm4', 'WF', 'N', 'admin', 'N'),
(53, 44, 'Interface Items IBForm3', 1, 41110, 'SWMAINTENANCE.dll', 'InterfaceItemsIBForm3', 'WF', 'N', 'admin', 'N'),
(54, 44, 'Interface Items IBForm4', 1, 41111, 'SWMAINTENANCE.dll', 'InterfaceItemsIBForm4', 'WF', 'N', 'admin', 'N'),
(55, 44, 'Interface Items IBMDI', 1, 41112, 'SWMAINTENANCE.dll', 'InterfaceItemsIBMDI', 'WF', 'Y', 'admin', 'N'),
(56, 44, 'Interface Items Location Form3', 1, 41113, 'SWMAINTENANCE.dll', 'InterfaceItemsLocationForm3', 'WF', 'N', 'admin', 'N'),
(57, 44, 'Interface Items Location MDI', 1, 41114, 'SWMAINTENANCE.dll', 'InterfaceItemsLocationMDI', 'WF', 'Y', 'admin', 'N'),
(58, 44, 'Interface Items MDI', 1, 41115, 'SWMAINTENANCE.dll', 'InterfaceItemsMDI', 'WF', 'Y', 'admin', 'N'),
(59, 44, 'Interface Items Uom MDI', 1, 41116, 'SWMAINTENANCE.dll', 'InterfaceItemsUomMDI', 'WF', 'Y', 'admin', 'N'),
(60, 44, 'Interface Items Uoms Form3', 1, 41117, 'SWMAINTENANCE.dll', 'InterfaceItemsUomsForm3', 'WF', 'N', 'admin', 'N'),
(61, 44, 'Interface Items Uoms Form4', 1, 41118, 'SWMAINTENANCE.dll', 'InterfaceItemsUomsForm4', 'WF', 'N', 'admin', 'N'),
(62, 44, 'Interface Margin Expiration Form3', 1, 41119, 'SWMAINTENANCE.dll', 'InterfaceMarginExpirationForm3', 'WF', 'N', 'admin', 'N'),
(63, 44, 'Interface Margin Expiration Form4', 1, 41120, 'SWMAINTENANCE.dll', 'InterfaceMarginExpirationForm4', 'WF', 'N', 'admin', 'N'),
(64, 44, 'Interface Margin Expiration MDI', 1, 41121, 'SWMAINTENANCE.dll', 'InterfaceMarginExpirationMDI', 'WF', 'Y', 'admin', 'N'),
(65, 44, 'Interface Regulatory Form3', 1, 41122, 'SWMAINTENANCE.dll', 'InterfaceRegulatoryForm3', 'WF', 'N', 'admin', 'N'),
(66, 44, 'Interface Regulatory Form4', 1, 41123, 'SWMAINTENANCE.dll', 'InterfaceRegulatoryForm4', 'WF', 'N', 'admin', 'N'),
(67, 44, 'Interface Regulatory MDI', 1, 41124, 'SWMAINTENANCE.dll', 'InterfaceRegulatoryMDI', 'WF', 'Y', 'admin', 'N'),
(68, 41, 'Otros', 1, 41003, NULL, NULL, NULL, 'N', 'admin', 'N'),
(69, 68, 'Label Settings Form', 1, 41125, 'SWMAINTENANCE.dll', 'LabelSettingsForm', 'WF', 'N', 'admin', 'N'),
(70, 41, 'Consultas', 1, 41004, NULL, NULL, NULL, 'N', 'admin', 'N'),
(71, 70, 'Query Brands Form', 1, 41126, 'SWMAINTENANCE.dll', 'QueryBrandsForm', 'WF', 'N', 'admin', 'N'),
(72, 70, 'Query Carrier Types Form', 1, 41127, 'SWMAINTENANCE.dll', 'QueryCarrierTypesForm', 'WF', 'N', 'admin', 'N'),
(73, 70, 'Query Ean Structure Form Mod', 1, 41128, 'SWMAINTENANCE.dll', 'QueryEanStructureForm_Mod', 'WF', 'N', 'admin', 'N'),
(74, 70, 'Query Expn Margin Cst Items Form', 1, 41129, 'SWMAINTENANCE.dll', 'QueryExpnMarginCstItemsForm', 'WF', 'N', 'admin', 'N'),
(75, 70, 'Query Expn Margin Item Form', 1, 41130, 'SWMAINTENANCE.dll', 'QueryExpnMarginItemForm', 'WF', 'N', 'admin', 'N'),
(76, 70, 'Query Expn Margin Item Types Form', 1, 41131, 'SWMAINTENANCE.dll', 'QueryExpnMarginItemTypesForm', 'WF', 'N', 'admin', 'N'),
(77, 70, 'Query Inbound Works Form', 1, 41132, 'SWMAINTENANCE.dll', 'QueryInboundWorksForm', 'WF', 'N', 'admin', 'N'),
(78, 70, 'Query Interfaces Process Form', 1, 41133, 'SWMAINTENANCE.dll', 'QueryInterfacesProcessForm', 'WF', 'N', 'admin', 'N'),
(79, 70, 'Query Item Fields Form', 1, 41134, 'SWMAINTENANCE.dll', 'QueryItemFieldsForm', 'WF', 'N', 'admin', 'N'),
(80, 70, 'Query Margin Customer Form', 1, 41135, 'SWMAINTENANCE.dll', 'QueryMarginCustomerForm', 'WF', 'N', 'admin', 'N'),
(81, 70, 'Query Menu Items Form', 1, 41136, 'SWMAINTENANCE.dll', 'QueryMenuItemsForm', 'WF', 'N', 'admin', 'N'),
(82, 70, 'Query Owner Depots Form', 1, 41137, 'SWMAINTENANCE.dll', 'QueryOwnerDepotsForm', 'WF', 'N', 'admin', 'N'),
(83, 70, 'Query Process Interface Inbound Sap Form', 1, 41138, 'SWMAINTENANCE.dll', 'QueryProcessInterfaceInboundSapForm', 'WF', 'N', 'admin', 'N'),
(84, 70, 'Query Process Interface Outbound Sap Form', 1, 41139, 'SWMAINTENANCE.dll', 'QueryProcessInterfaceOutboundSapForm', 'WF', 'N', 'admin', 'N'),
(85, 70, 'Query Quality States Form', 1, 41140, 'SWMAINTENANCE.dll', 'QueryQualityStatesForm', 'WF', 'N', 'admin', 'N'),
(86, 70, 'Query Rating Depots Form', 1, 41141, 'SWMAINTENANCE.dll', 'QueryRatingDepotsForm', 'WF', 'N', 'admin', 'N'),
(87, 70, 'Query Rating Task Form Mod', 1, 41142, 'SWMAINTENANCE.dll', 'QueryRatingTaskForm_Mod', 'WF', 'N', 'admin', 'N'),
(88, 70, 'Query Rating Types Form', 1, 41143, 'SWMAINTENANCE.dll', 'QueryRatingTypesForm', 'WF', 'N', 'admin', 'N'),
(89, 70, 'Query Tmt Item Categories Form', 1, 41144, 'SWMAINTENANCE.dll', 'QueryTmtItemCategoriesForm', 'WF', 'N', 'admin', 'N'),
(90, 70, 'Query Tmt Rest Attributes Form Mod', 1, 41145, 'SWMAINTENANCE.dll', 'QueryTmtRestAttributesForm_Mod', 'WF', 'N', 'admin', 'N'),
(91, 70, 'Query Tmt Rest Conjuctions Form', 1, 41146, 'SWMAINTENANCE.dll', 'QueryTmtRestConjuctionsForm', 'WF', 'N', 'admin', 'N'),
(92, 70, 'Query Tmt Rest Data Types Form', 1, 41147, 'SWMAINTENANCE.dll', 'QueryTmtRestDataTypesForm', 'WF', 'N', 'admin', 'N'),
(93, 70, 'Query Tmt Rest Operand Types Form', 1, 41148, 'SWMAINTENANCE.dll', 'QueryTmtRestOperandTypesForm', 'WF', 'N', 'admin', 'N'),
(94, 70, 'Query Tmt Rest Operands Form', 1, 41149, 'SWMAINTENANCE.dll', 'QueryTmtRestOperandsForm', 'WF', 'N', 'admin', 'N'),
(95, 70, 'Query Tmt Rest Operators Form', 1, 41150, 'SWMAINTENANCE.dll', 'QueryTmtRestOperatorsForm', 'WF', 'N', 'admin', 'N'),
(96, 70, 'Query Tmt Restriction Objects Form', 1, 41151, 'SWMAINTENANCE.dll', 'QueryTmtRestrictionObjectsForm', 'WF', 'N', 'admin', 'N'),
(97, 70, 'Query Tmt Rules Form', 1, 41152, 'SWMAINTENANCE.dll', 'QueryTmtRulesForm', 'WF', 'N', 'admin', 'N'),
(98, 70, 'Query Tmt Strategies Form', 1, 41153, 'SWMAINTENANCE.dll', 'QueryTmtStrategiesForm', 'WF', 'N', 'admin', 'N'),
(99, 70, 'Query Tob Process Order Types Form', 1, 41154, 'SWMAINTENANCE.dll', 'QueryTobProcessOrderTypesForm', 'WF', 'N', 'admin', 'N'),
(100, 68, 'Tmt Rules Example Cmb', 1, 41155, 'SWMAINTENANCE.dll', 'TmtRulesExampleCmb', 'WF', 'N', 'admin', 'N'),
(101, NULL, '&Objetos', 1, 101000, NULL, NULL, NULL, 'N', 'admin', 'N'),
(102, 101, 'Test Form', 1, 101101, 'SWMTCEOBJECTS.dll', 'TestForm', 'WF', 'N', 'admin', 'N'),
(103, 101, 'Tmt Customers Find Form', 1, 101102, 'SWMTCEOBJECTS.dll', 'TmtCustomersFindForm', 'WF', 'N', 'admin', 'N'),
(104, NULL, '&Recibo', 1, 104000, NULL, NULL, NULL, 'N', 'admin', 'N'),
(105, 104, 'Find Tib Inbound Orders Form Mod', 1, 104101, 'SWInbound.dll', 'FindTibInboundOrdersForm_Mod', 'WF', 'N', 'admin', 'N'),
(106, 104, 'Query Tib Inbound Orders Form Mod', 1, 104102, 'SWInbound.dll', 'QueryTibInboundOrdersForm_Mod', 'WF', 'N', 'admin', 'N'),
(107, NULL, '&Despacho', 1, 107000, NULL, NULL, NULL, 'N', 'admin', 'N'),
(108, 107, 'Create Edit Booking Order Form', 1, 107101, 'ElvoVan.dll', 'CreateEditBookingOrderForm', 'WF', 'N', 'admin', 'N'),
(109, 107, 'Create Many Packing Slips Form', 1, 107102, 'ElvoVan.dll', 'CreateManyPackingSlipsForm', 'WF', 'N', 'admin', 'N'),
(110, 107, 'Main Form', 1, 107103, 'ElvoVan.dll', 'MainForm', 'WF', 'Y', 'admin', 'N'),
(111, 107, 'Picking Task Reader Form Original On Line', 1, 107104, 'ElvoVan.dll', 'PickingTaskReaderForm_Original_OnLine', 'WF', 'N', 'admin', 'N'),
(112, 107, 'Picking Task Reader Validating Cases Form', 1, 107105, 'ElvoVan.dll', 'PickingTaskReaderValidatingCasesForm', 'WF', 'N', 'admin', 'N'),
(113, 107, 'Picking Task Reader Validating Form', 1, 107106, 'ElvoVan.dll', 'PickingTaskReaderValidatingForm', 'WF', 'N', 'admin', 'N'),
(114, 107, 'Query Tob Waybills Form', 1, 107107, 'ElvoVan.dll', 'QueryTobWaybillsForm', 'WF', 'N', 'admin', 'N'),
(115, 107, 'Select Order By File Form1', 1, 107108, 'ElvoVan.dll', 'SelectOrderByFileForm1', 'WF', 'N', 'admin', 'N'),
(116, 107, 'Tob Waybills Select Case Form', 1, 107109, 'ElvoVan.dll', 'TobWaybillsSelectCaseForm', 'WF', 'N', 'admin', 'N'),
(117, NULL, 'Re&portes', 1, 117000, NULL, NULL, NULL, 'N', 'admin', 'N'),
(118, 117, 'Otros', 1, 117001, NULL, NULL, NULL, 'N', 'admin', 'N'),
(119, 118, 'Delivery Order Form', 1, 117101, 'DalvaTro.dll', 'DeliveryOrderForm', 'WF', 'N', 'admin', 'N'),
(120, 117, 'Búsquedas', 1, 117002, NULL, NULL, NULL, 'N', 'admin', 'N'),
(121, 120, 'Find Tmt Cities Form', 1, 117102, 'DalvaTro.dll', 'FindTmtCitiesForm', 'WF', 'N', 'admin', 'N'),
(122, 118, 'Incomplete Shipments Form', 1, 117103, 'DalvaTro.dll', 'IncompleteShipmentsForm', 'WF', 'N', 'admin', 'N'),
(123, 118, 'Insurances Form', 1, 117104, 'DalvaTro.dll', 'InsurancesForm', 'WF', 'N', 'admin', 'N'),
(124, 118, 'Inventory Items Form', 1, 117105, 'DalvaTro.dll', 'InventoryItemsForm', 'WF', 'N', 'admin', 'N'),
(125, 118, 'Inventory Locations Form', 1, 117106, 'DalvaTro.dll', 'InventoryLocationsForm', 'WF', 'N', 'admin', 'N'),
(126, 118, 'Inventory Sku Form', 1, 117107, 'DalvaTro.dll', 'InventorySkuForm', 'WF', 'N', 'admin', 'N'),
(127, 118, 'Inventory Total M3 Form', 1, 117108, 'DalvaTro.dll', 'InventoryTotalM3Form', 'WF', 'N', 'admin', 'N'),
(128, 118, 'Inventory Total M3 Form By SKU', 1, 117109, 'DalvaTro.dll', 'InventoryTotalM3FormBySKU', 'WF', 'N', 'admin', 'N'),
(129, 118, 'Kardex Form', 1, 117110, 'DalvaTro.dll', 'KardexForm', 'WF', 'N', 'admin', 'N'),
(130, 118, 'Lpn Booking Form', 1, 117111, 'DalvaTro.dll', 'LpnBookingForm', 'WF', 'N', 'admin', 'N'),
(131, 118, 'Main Form', 1, 117112, 'DalvaTro.dll', 'MainForm', 'WF', 'Y', 'admin', 'N'),
(132, 118, 'Material Transactions Form', 1, 117113, 'DalvaTro.dll', 'MaterialTransactionsForm', 'WF', 'N', 'admin', 'N'),
(133, 118, 'Outbound Orders Booking Form', 1, 117114, 'DalvaTro.dll', 'OutboundOrdersBookingForm', 'WF', 'N', 'admin', 'N'),
(134, 118, 'Outbound Orders Booking Transport Form', 1, 117115, 'DalvaTro.dll', 'OutboundOrdersBookingTransportForm', 'WF', 'N', 'admin', 'N'),
(135, 118, 'Outbound Tasks Form', 1, 117116, 'DalvaTro.dll', 'OutboundTasksForm', 'WF', 'N', 'admin', 'N'),
(136, 118, 'Packing Form', 1, 117117, 'DalvaTro.dll', 'PackingForm', 'WF', 'N', 'admin', 'N'),
(137, 118, 'Picking Zone Tasks Form', 1, 117118, 'DalvaTro.dll', 'PickingZoneTasksForm', 'WF', 'N', 'admin', 'N'),
(138, 118, 'Rack Positions Form', 1, 117119, 'DalvaTro.dll', 'RackPositionsForm', 'WF', 'N', 'admin', 'N'),
(139, 118, 'Summary Insurances Form', 1, 117120, 'DalvaTro.dll', 'SummaryInsurancesForm', 'WF', 'N', 'admin', 'N'),
(140, 118, 'User Tasks', 1, 117121, 'DalvaTro.dll', 'UserTasks', 'WF', 'N', 'admin', 'N'),
(141, 118, 'User Tasks By Dates Form', 1, 117122, 'DalvaTro.dll', 'UserTasksByDatesForm', 'WF', 'N', 'admin', 'N');
-- 009 ElvoVan's other forms with a New(SecurityContext) constructor, under Despacho, and their resources.
INSERT INTO TMT_MENU_ITEMS (MIT_ID, MIT_ROOT_ID, MIT_NAME, MIT_TYPE_ID, MIT_SEQUENCE, MIT_ASSEMBLY_NAME, MIT_OBJECT_NAME, MIT_OBJECT_TYPE, MIT_SHOWDIALOG, MIT_CREATED_BY, MIT_DELETED) VALUES
(9001, 107, 'Query Tob Outbound Orders Form Mod', 1, 107110, 'ElvoVan.dll', 'QueryTobOutboundOrdersForm_Mod', 'WF', 'N', 'admin', 'N'),
(9002, 107, 'Find Tmt Traffic Control Form', 1, 107111, 'ElvoVan.dll', 'FindTmtTrafficControlForm', 'WF', 'Y', 'admin', 'N'),
(9003, 107, 'Find Tob Process Orders Form Mod', 1, 107112, 'ElvoVan.dll', 'FindTobProcessOrdersForm_Mod', 'WF', 'Y', 'admin', 'N'),
(9004, 107, 'Tmt Customers Find Form', 1, 107113, 'ElvoVan.dll', 'TmtCustomersFindForm', 'WF', 'N', 'admin', 'N'),
(9005, 107, 'Query Tob Process Orders Form Mod', 1, 107114, 'ElvoVan.dll', 'QueryTobProcessOrdersForm_Mod', 'WF', 'N', 'admin', 'N'),
(9006, 107, 'Query Tob Packing Slip Form Mod', 1, 107115, 'ElvoVan.dll', 'QueryTobPackingSlipForm_Mod', 'WF', 'N', 'admin', 'N'),
(9007, 107, 'Query Orders Planning Form', 1, 107116, 'ElvoVan.dll', 'QueryOrdersPlanningForm', 'WF', 'N', 'admin', 'N'),
(9008, 107, 'Query Tob Outbound Task Form Mod', 1, 107117, 'ElvoVan.dll', 'QueryTobOutboundTaskForm_Mod', 'WF', 'N', 'admin', 'N'),
(9009, 107, 'Interface Outbound Orders SP MDI', 1, 107118, 'ElvoVan.dll', 'InterfaceOutboundOrdersSPMDI', 'WF', 'Y', 'admin', 'N'),
(9010, 107, 'Outbound Reader Packing Slip Validating Form', 1, 107119, 'ElvoVan.dll', 'OutboundReaderPackingSlipValidatingForm', 'WF', 'N', 'admin', 'N'),
(9011, 107, 'Outbound Dispatch Validating Form', 1, 107120, 'ElvoVan.dll', 'OutboundDispatchValidatingForm', 'WF', 'N', 'admin', 'N');
INSERT INTO TSC_RESOURCES (RSC_NAME, RSC_DESCRIPTION, RSC_CREATED_BY, RSC_DELETED)
SELECT n, CONCAT('MENU: ', n), 'admin', 'N' FROM (
    SELECT 'QueryTobOutboundOrdersForm_Mod' AS n UNION ALL
    SELECT 'FindTmtTrafficControlForm' AS n UNION ALL
    SELECT 'FindTobProcessOrdersForm_Mod' AS n UNION ALL
    SELECT 'QueryTobProcessOrdersForm_Mod' AS n UNION ALL
    SELECT 'QueryTobPackingSlipForm_Mod' AS n UNION ALL
    SELECT 'QueryOrdersPlanningForm' AS n UNION ALL
    SELECT 'QueryTobOutboundTaskForm_Mod' AS n UNION ALL
    SELECT 'InterfaceOutboundOrdersSPMDI' AS n UNION ALL
    SELECT 'OutboundReaderPackingSlipValidatingForm' AS n UNION ALL
    SELECT 'OutboundDispatchValidatingForm' AS n
) r WHERE NOT EXISTS (SELECT 1 FROM TSC_RESOURCES x WHERE x.RSC_NAME = r.n);
INSERT INTO TSC_RESOURCES (RSC_NAME, RSC_DESCRIPTION, RSC_CREATED_BY, RSC_DELETED)
SELECT n, CONCAT('MENU: ', n), 'admin', 'N' FROM (
    SELECT 'CreateEditBookingOrderForm' AS n UNION ALL
    SELECT 'CreateManyPackingSlipsForm' AS n UNION ALL
    SELECT 'CreateProcessInterfaceSapForm' AS n UNION ALL
    SELECT 'CreateTlyRackPositionsForm_Mod' AS n UNION ALL
    SELECT 'DeliveryOrderForm' AS n UNION ALL
    SELECT 'FindTibInboundOrdersForm_Mod' AS n UNION ALL
    SELECT 'FindTinUomsForm' AS n UNION ALL
    SELECT 'FindTlyInputAreasForm' AS n UNION ALL
    SELECT 'FindTlyPickingAreasForm' AS n UNION ALL
    SELECT 'FindTlySupplyAreasForm' AS n UNION ALL
    SELECT 'FindTmtCitiesForm' AS n UNION ALL
    SELECT 'FindTmtOwnerCEForm' AS n UNION ALL
    SELECT 'GenerateTinLpnsForm' AS n UNION ALL
    SELECT 'IncompleteShipmentsForm' AS n UNION ALL
    SELECT 'InsurancesForm' AS n UNION ALL
    SELECT 'InterfaceCustomersForm3' AS n UNION ALL
    SELECT 'InterfaceCustomersMDI' AS n UNION ALL
    SELECT 'InterfaceInvoiceForm3' AS n UNION ALL
    SELECT 'InterfaceInvoiceForm4' AS n UNION ALL
    SELECT 'InterfaceInvoiceMDI' AS n UNION ALL
    SELECT 'InterfaceItemsCodeForm3' AS n UNION ALL
    SELECT 'InterfaceItemsCodeForm4' AS n UNION ALL
    SELECT 'InterfaceItemsCodeMDI' AS n UNION ALL
    SELECT 'InterfaceItemsForm3' AS n UNION ALL
    SELECT 'InterfaceItemsForm4' AS n UNION ALL
    SELECT 'InterfaceItemsIBForm3' AS n UNION ALL
    SELECT 'InterfaceItemsIBForm4' AS n UNION ALL
    SELECT 'InterfaceItemsIBMDI' AS n UNION ALL
    SELECT 'InterfaceItemsLocationForm3' AS n UNION ALL
    SELECT 'InterfaceItemsLocationMDI' AS n UNION ALL
    SELECT 'InterfaceItemsMDI' AS n UNION ALL
    SELECT 'InterfaceItemsUomMDI' AS n UNION ALL
    SELECT 'InterfaceItemsUomsForm3' AS n UNION ALL
    SELECT 'InterfaceItemsUomsForm4' AS n UNION ALL
    SELECT 'InterfaceMarginExpirationForm3' AS n UNION ALL
    SELECT 'InterfaceMarginExpirationForm4' AS n UNION ALL
    SELECT 'InterfaceMarginExpirationMDI' AS n UNION ALL
    SELECT 'InterfaceRegulatoryForm3' AS n UNION ALL
    SELECT 'InterfaceRegulatoryForm4' AS n UNION ALL
    SELECT 'InterfaceRegulatoryMDI' AS n UNION ALL
    SELECT 'InterfaceStoresForm3' AS n UNION ALL
    SELECT 'InterfaceStoresMDI' AS n UNION ALL
    SELECT 'InventoryItemsForm' AS n UNION ALL
    SELECT 'InventoryLocationsForm' AS n UNION ALL
    SELECT 'InventorySkuForm' AS n UNION ALL
    SELECT 'InventoryTotalM3Form' AS n UNION ALL
    SELECT 'InventoryTotalM3FormBySKU' AS n UNION ALL
    SELECT 'KardexForm' AS n UNION ALL
    SELECT 'LabelSettingsForm' AS n UNION ALL
    SELECT 'LpnBookingForm' AS n UNION ALL
    SELECT 'MainForm' AS n UNION ALL
    SELECT 'MaterialTransactionsForm' AS n UNION ALL
    SELECT 'OutboundOrdersBookingForm' AS n UNION ALL
    SELECT 'OutboundOrdersBookingTransportForm' AS n UNION ALL
    SELECT 'OutboundTasksForm' AS n UNION ALL
    SELECT 'PackingForm' AS n UNION ALL
    SELECT 'PickingTaskReaderForm_Original_OnLine' AS n UNION ALL
    SELECT 'PickingTaskReaderValidatingCasesForm' AS n UNION ALL
    SELECT 'PickingTaskReaderValidatingForm' AS n UNION ALL
    SELECT 'PickingZoneTasksForm' AS n UNION ALL
    SELECT 'QueryBrandsForm' AS n UNION ALL
    SELECT 'QueryCarrierTypesForm' AS n UNION ALL
    SELECT 'QueryEanStructureForm_Mod' AS n UNION ALL
    SELECT 'QueryExpnMarginCstItemsForm' AS n UNION ALL
    SELECT 'QueryExpnMarginItemForm' AS n UNION ALL
    SELECT 'QueryExpnMarginItemTypesForm' AS n UNION ALL
    SELECT 'QueryInboundWorksForm' AS n UNION ALL
    SELECT 'QueryInterfacesProcessForm' AS n UNION ALL
    SELECT 'QueryItemFieldsForm' AS n UNION ALL
    SELECT 'QueryMarginCustomerForm' AS n UNION ALL
    SELECT 'QueryMenuItemsForm' AS n UNION ALL
    SELECT 'QueryOwnerDepotsForm' AS n UNION ALL
    SELECT 'QueryProcessInterfaceInboundSapForm' AS n UNION ALL
    SELECT 'QueryProcessInterfaceOutboundSapForm' AS n UNION ALL
    SELECT 'QueryQualityStatesForm' AS n UNION ALL
    SELECT 'QueryRatingDepotsForm' AS n UNION ALL
    SELECT 'QueryRatingTaskForm_Mod' AS n UNION ALL
    SELECT 'QueryRatingTypesForm' AS n UNION ALL
    SELECT 'QueryTibInboundOrdersForm_Mod' AS n UNION ALL
    SELECT 'QueryTinInventories' AS n UNION ALL
    SELECT 'QueryTinUomsForm_Mod' AS n UNION ALL
    SELECT 'QueryTlyInputAreasForm_Mod' AS n UNION ALL
    SELECT 'QueryTlyPickingAreasForm_Mod' AS n UNION ALL
    SELECT 'QueryTlyPlatformsAreasForm_Mod' AS n UNION ALL
    SELECT 'QueryTlyRackTypesForm_Mod' AS n UNION ALL
    SELECT 'QueryTlySupplyAreasForm_Mod' AS n UNION ALL
    SELECT 'QueryTmtCarriersForm_Mod' AS n UNION ALL
    SELECT 'QueryTmtCasesTypesForm_Mod' AS n UNION ALL
    SELECT 'QueryTmtCustomersForm_Mod' AS n UNION ALL
    SELECT 'QueryTmtInboundTypesForm_Mod' AS n UNION ALL
    SELECT 'QueryTmtIncidentTypesForm_Mod' AS n UNION ALL
    SELECT 'QueryTmtItemCategoriesForm' AS n UNION ALL
    SELECT 'QueryTmtItemTypesForm_Mod' AS n UNION ALL
    SELECT 'QueryTmtOutboundTypesForm_Mod' AS n UNION ALL
    SELECT 'QueryTmtPrintersForm_Mod' AS n UNION ALL
    SELECT 'QueryTmtRestAttributesForm_Mod' AS n UNION ALL
    SELECT 'QueryTmtRestConjuctionsForm' AS n UNION ALL
    SELECT 'QueryTmtRestDataTypesForm' AS n UNION ALL
    SELECT 'QueryTmtRestOperandTypesForm' AS n UNION ALL
    SELECT 'QueryTmtRestOperandsForm' AS n UNION ALL
    SELECT 'QueryTmtRestOperatorsForm' AS n UNION ALL
    SELECT 'QueryTmtRestrictionObjectsForm' AS n UNION ALL
    SELECT 'QueryTmtRulesForm' AS n UNION ALL
    SELECT 'QueryTmtStrategiesForm' AS n UNION ALL
    SELECT 'QueryTmtTaskTypesConfigForm_Mod' AS n UNION ALL
    SELECT 'QueryTmtTerminalsForm_Mod' AS n UNION ALL
    SELECT 'QueryTobProcessOrderTypesForm' AS n UNION ALL
    SELECT 'QueryTobWaybillsForm' AS n UNION ALL
    SELECT 'RackPositionsForm' AS n UNION ALL
    SELECT 'SecurityForm' AS n UNION ALL
    SELECT 'SecurityFormAdvanced' AS n UNION ALL
    SELECT 'SecurityFormBasic' AS n UNION ALL
    SELECT 'SecurityForm_' AS n UNION ALL
    SELECT 'SelectOrderByFileForm1' AS n UNION ALL
    SELECT 'SummaryInsurancesForm' AS n UNION ALL
    SELECT 'TestForm' AS n UNION ALL
    SELECT 'TmtCustomersFindForm' AS n UNION ALL
    SELECT 'TmtRulesExampleCmb' AS n UNION ALL
    SELECT 'TobWaybillsSelectCaseForm' AS n UNION ALL
    SELECT 'TransfersLpnForm_Mod' AS n UNION ALL
    SELECT 'UserTasks' AS n UNION ALL
    SELECT 'UserTasksByDatesForm' AS n UNION ALL
    SELECT 'AppNodeSelector' AS n
) r WHERE NOT EXISTS (SELECT 1 FROM TSC_RESOURCES x WHERE x.RSC_NAME = r.n);
INSERT INTO TSC_GROUP_RESOURCES (GRR_GROUP_ID, GRR_RESOURCE_ID, GRR_CREATED_BY, GRR_DELETED)
SELECT g.GRP_ID, r.RSC_ID, 'admin', 'N' FROM TSC_GROUPS g JOIN TSC_RESOURCES r
WHERE g.GRP_NAME = 'ADMINISTRADORES' AND r.RSC_DESCRIPTION LIKE 'MENU: %'
  AND NOT EXISTS (SELECT 1 FROM TSC_GROUP_RESOURCES x WHERE x.GRR_GROUP_ID = g.GRP_ID AND x.GRR_RESOURCE_ID = r.RSC_ID);
-- 006's outbound strategy screen and item master, each for a new record (their New(SecurityContext)), under
-- Administración › Crear y editar, and their resources.
INSERT INTO TMT_MENU_ITEMS (MIT_ID, MIT_ROOT_ID, MIT_NAME, MIT_TYPE_ID, MIT_SEQUENCE, MIT_ASSEMBLY_NAME, MIT_OBJECT_NAME, MIT_OBJECT_TYPE, MIT_SHOWDIALOG, MIT_CREATED_BY, MIT_DELETED) VALUES
(6231, 42, 'Create Edit Tob Strategies Form', 1, 41156, 'SWMAINTENANCE.dll', 'CreateEditTobStrategiesForm', 'WF', 'N', 'admin', 'N'),
(6232, 42, 'Create Material Master Form Mod', 1, 41157, 'SWMAINTENANCE.dll', 'CreateMaterialMasterForm_Mod', 'WF', 'N', 'admin', 'N');
INSERT INTO TSC_RESOURCES (RSC_NAME, RSC_DESCRIPTION, RSC_CREATED_BY, RSC_DELETED)
SELECT n, CONCAT('MENU: ', n), 'admin', 'N' FROM (
    SELECT 'CreateEditTobStrategiesForm' AS n UNION ALL
    SELECT 'CreateMaterialMasterForm_Mod' AS n
) r WHERE NOT EXISTS (SELECT 1 FROM TSC_RESOURCES x WHERE x.RSC_NAME = r.n);
INSERT INTO TSC_GROUP_RESOURCES (GRR_GROUP_ID, GRR_RESOURCE_ID, GRR_CREATED_BY, GRR_DELETED)
SELECT g.GRP_ID, r.RSC_ID, 'admin', 'N' FROM TSC_GROUPS g JOIN TSC_RESOURCES r
WHERE g.GRP_NAME = 'ADMINISTRADORES' AND r.RSC_NAME IN ('CreateEditTobStrategiesForm', 'CreateMaterialMasterForm_Mod')
  AND NOT EXISTS (SELECT 1 FROM TSC_GROUP_RESOURCES x WHERE x.GRR_GROUP_ID = g.GRP_ID AND x.GRR_RESOURCE_ID = r.RSC_ID);
-- 009 desktop picking under Despacho: QueryTaskInProcessForm, opened from the menu, asks for the process first.
INSERT INTO TMT_MENU_ITEMS (MIT_ID, MIT_ROOT_ID, MIT_NAME, MIT_TYPE_ID, MIT_SEQUENCE, MIT_ASSEMBLY_NAME, MIT_OBJECT_NAME, MIT_OBJECT_TYPE, MIT_SHOWDIALOG, MIT_CREATED_BY, MIT_DELETED) VALUES
(9026, 107, 'Query Task In Process Form', 1, 107126, 'ElvoVan.dll', 'QueryTaskInProcessForm', 'WF', 'N', 'admin', 'N');
INSERT INTO TSC_RESOURCES (RSC_NAME, RSC_DESCRIPTION, RSC_CREATED_BY, RSC_DELETED) VALUES ('QueryTaskInProcessForm', 'MENU: QueryTaskInProcessForm', 'admin', 'N');
INSERT INTO TSC_GROUP_RESOURCES (GRR_GROUP_ID, GRR_RESOURCE_ID, GRR_CREATED_BY, GRR_DELETED)
SELECT g.GRP_ID, r.RSC_ID, 'admin', 'N' FROM TSC_GROUPS g JOIN TSC_RESOURCES r WHERE g.GRP_NAME = 'ADMINISTRADORES' AND r.RSC_NAME = 'QueryTaskInProcessForm';
