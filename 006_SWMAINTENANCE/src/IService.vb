' Declares one service contract that covers lookups, paged searches and create, update and delete
' calls for many master-data tables, plus import runs and report queries. Paged searches mostly
' come in pairs: a GetList method taking filters plus Skip, Take and SortExpression, and a
' GetListCount method taking the same filters without the paging arguments, so one page and the
' total of matching rows come from two calls. Most write members take the affected object or its
' id plus a UName string. Import members take a Uid and report their row counts back through ByRef
' parameters. Report members return untyped DataTables and pass a total out by reference.
Imports System.Data.Objects
''' <summary>
''' Any class that Implements IService must supply every member below, each with a matching
''' Implements clause, so adding or changing a signature here breaks every implementer until it is
''' updated too.
''' </summary>
Public Interface IService    
   ''' <summary>
   ''' Both arguments and the result are typed Object, so any pair of instances compiles with no
   ''' check that they are compatible. Callers must cast the result back. Since VB parameters
   ''' default to ByVal, assigning a new instance to dst inside an implementation would not reach
   ''' the caller's variable; only changes made to the object dst refers to are visible.
   ''' </summary>
   Function CopyObject(src As Object, dst As Object) As Object

   ''' <summary>
   ''' A Hashtable holds keys and values as Object, so callers cast every entry they read.
   ''' </summary>
   Function QueryHashTables() As Hashtable

   ''' <summary>
   ''' With no As clause the return type is Object, which compiles only under Option Strict Off;
   ''' callers get a late-bound value and must know its real type to use it.
   ''' </summary>
   Function QueryStatesEnabled()
   ''' <summary>
   ''' Also declared with no As clause, so it returns Object like QueryStatesEnabled.
   ''' </summary>
   Function QueryStatesActive()

   ''' <summary>
   ''' Returns Object, as it has no As clause, so any paging settings it yields must be cast by the
   ''' caller.
   ''' </summary>
   Function QueryPagination()

   ''' <summary>
   ''' The filter arguments come first and the paging arguments last. QstEnabled is a String rather
   ''' than a Boolean. If Skip and Take are row counts, the third page of 20 rows would be Skip 40,
   ''' Take 20.
   ''' </summary>
   Function TmtQualityStatesGetList(ByVal QstOwnerId As Long, ByVal QstDepotId As Long, _
                                   ByVal QstName As String, ByVal QstQaTypeCode As String, _
                                   ByVal QstCode As String, ByVal QstEnabled As String, _
                                   ByVal QaStateTypeName As String, _
                                   ByVal Skip As Long, ByVal Take As Long, _
                                   ByVal SortExpression As String) As List(Of VMT_QUALITY_STATES_VO1)
   ''' <summary>
   ''' Takes the same seven filters as TmtQualityStatesGetList, without the paging arguments.
   ''' Passing identical filter values to both calls keeps the total consistent with the page shown.
   ''' </summary>
   Function TmtQualityStatesGetListCount(ByVal QstOwnerId As Long, ByVal QstDepotId As Long, _
                                   ByVal QstName As String, ByVal QstQaTypeCode As String, _
                                   ByVal QstCode As String, ByVal QstEnabled As String, _
                                   ByVal QaStateTypeName As String) As Integer

   ''' <summary>
   ''' A Sub, so no generated id comes back; a caller that needs the new row's id must query for it
   ''' afterwards.
   ''' </summary>
   Sub TmtQualityStatesInsert(ByVal entity As VMT_QUALITY_STATES_VO1, ByVal UName As String)
   ''' <summary>
   ''' Uses the same VMT_QUALITY_STATES_VO1 shape as the insert, so the object passed here must
   ''' carry enough data to identify the row being changed.
   ''' </summary>
   Sub TmtQualityStatesUpdate(ByVal entity As VMT_QUALITY_STATES_VO1, ByVal UName As String)

   ''' <summary>
   ''' Takes no arguments, so the state types returned are not narrowed by owner or depot.
   ''' </summary>
   Function TmtQualityStatesListStates() As List(Of VMT_QA_STATE_TYPES_VO1)

   ''' <summary>
   ''' The id is a String here, while TmtQualityStatesDelete takes a Decimal, so callers convert
   ''' between the two forms.
   ''' </summary>
   Function TmtQualityStatesGetSpecific(ByVal QstId As String) As VMT_QUALITY_STATES_VO1

   ''' <summary>
   ''' Removes by a Decimal id and records UName.
   ''' </summary>
   Sub TmtQualityStatesDelete(ByVal QSTID As Decimal, ByVal UName As String)

   ''' <summary>
   ''' The margin filter is a String while the owner, depot and customer filters are Long; the count
   ''' method further down repeats these four filters in the same order.
   ''' </summary>
   Function EmcsMarginCustomerGetList(ByVal EmcsOwnerId As long, ByVal EmcsDepotId As long, _
                                   ByVal EmcsMarginValue As String, ByVal EmcsCustomerId As long, _
                                   ByVal Skip As long, ByVal Take As long, _
                                   ByVal SortExpression As String) As List(Of VMT_EXPN_MARGIN_CUSTOMER_VO1)
   ''' <summary>
   ''' A Sub taking the view object and UName, so no new id comes back to the caller.
   ''' </summary>
   Sub EmcsMarginCustomerInsert(ByVal entity As VMT_EXPN_MARGIN_CUSTOMER_VO1, ByVal UName As String)
   ''' <summary>
   ''' Same view-object shape as the insert.
   ''' </summary>
   Sub EmcsMarginCustomerUpdate(ByVal entity As VMT_EXPN_MARGIN_CUSTOMER_VO1, ByVal UName As String)
   ''' <summary>
   ''' Removes by a Long id, unlike the quality-state delete, which takes a Decimal.
   ''' </summary>
   Sub EmcsMarginCustomerDelete(ByVal EMCS_ID As Long, ByVal UName As String)
   ''' <summary>
   ''' Mirrors EmcsMarginCustomerGetList without Skip, Take and SortExpression, returning the number
   ''' of matching rows as Integer.
   ''' </summary>
   Function EmcsMarginCustomerGetListCount(ByVal EmcsOwnerId As long, ByVal EmcsDepotId As long, _
              ByVal EmcsMarginValue As String, ByVal EmcsCustomerId As long) As Integer
   ''' <summary>
   ''' The id is a Long here, whereas several other GetSpecific members take their id as a String.
   ''' </summary>
   Function EmcsMarginCustomerGetSpecific(ByVal EmcsId As Long) As VMT_EXPN_MARGIN_CUSTOMER_VO1


   ''' <summary>
   ''' The margin filter EmitMarginValue is a Long here, so only whole values can be passed, whereas
   ''' the customer-margin filter above is a String. Item filters combine an id with SKU and
   ''' description text.
   ''' </summary>
   Function TmtExpnMarginItemsGetList(ByVal EmitOwnerId As long, ByVal EmitDepotId As long, _
                              ByVal EmitItemId As long, ByVal MaiSku As String, _
                              ByVal MaiDescription As String, _
                              ByVal EmitMarginValue As long, ByVal Skip As long, _
                              ByVal Take As long, ByVal SortExpression As String) As List(Of VMT_EXPN_MARGIN_ITEMS_VO1)
   ''' <summary>
   ''' Same six filters as TmtExpnMarginItemsGetList, with the paging arguments dropped.
   ''' </summary>
   Function TmtExpnMarginItemsGetListCount(ByVal EmitOwnerId As long, ByVal EmitDepotId As long, _
                              ByVal EmitItemId As long, ByVal MaiSku As String, _
                              ByVal MaiDescription As String, _
                              ByVal EmitMarginValue As long) As Integer
   ''' <summary>
   ''' Singular "Item" in the name, unlike the plural list and count members, so callers must use
   ''' this exact name.
   ''' </summary>
   Sub TmtExpnMarginItemInsert(ByVal entity As VMT_EXPN_MARGIN_ITEMS_VO1, ByVal UName As String)
   ''' <summary>
   ''' Removes by an Int32 id.
   ''' </summary>
   Sub TmtExpnMarginItemDelete(ByVal EMITID As Int32, ByVal UName As String)
   ''' <summary>
   ''' Takes the same view-object type as the insert.
   ''' </summary>
   Sub TmtExpnMarginItemUpdate(ByVal entity As VMT_EXPN_MARGIN_ITEMS_VO1, ByVal UName As String)
   ''' <summary>
   ''' The id is passed as a String.
   ''' </summary>
   Function TmtExpnMarginItemGetSpecific(ByVal EmitId As String) As VMT_EXPN_MARGIN_ITEMS_VO1

   ''' <summary>
   ''' Combines customer filters (id, CstUid, CstName) with item filters (id, MaiSku,
   ''' MaiDescription) and a Long margin value, followed by the paging arguments.
   ''' </summary>
   Function TmtExpnMarginCstItemsGetList(ByVal EmciOwnerId As long, ByVal EmciDepotId As long, _
                                         ByVal EmciCustomerId As long, ByVal CstUid As String, ByVal CstName As String, _
                                         ByVal EmciItemId As long, ByVal MaiSku As String, _
                                         ByVal MaiDescription As String, _
                                         ByVal EmciMarginValue As long, ByVal Skip As long, _
                                         ByVal Take As long, ByVal SortExpression As String) As List(Of VMT_EXPN_MARGIN_CST_ITM_VO1)
   ''' <summary>
   ''' Repeats the nine filters of TmtExpnMarginCstItemsGetList in the same order, without paging.
   ''' </summary>
   Function TmtExpnMarginCstItemsGetListCount(ByVal EmciOwnerId As long, ByVal EmciDepotId As long, _
                                              ByVal EmciCustomerId As long, ByVal CstUid As String, ByVal CstName As String, _
                                              ByVal EmciItemId As long, ByVal MaiSku As String, _
                                              ByVal MaiDescription As String, _
                                              ByVal EmciMarginValue As long) As Integer
   ''' <summary>
   ''' Named Create rather than Insert. The entity parameter has no ByVal keyword, but VB treats it
   ''' as ByVal by default.
   ''' </summary>
   Sub TmtExpnMarginCstItemsCreate(entity As VMT_EXPN_MARGIN_CST_ITM_VO1, ByVal UName As String)
   ''' <summary>
   ''' Removes by an Int32 id.
   ''' </summary>
   Sub TmtExpnMarginCstItemsDelete(ByVal EmciId As Int32, ByVal UName As String)
   ''' <summary>
   ''' Takes the same view-object type as the create.
   ''' </summary>
   Sub TmtExpnMarginCstItemsUpdate(entity As VMT_EXPN_MARGIN_CST_ITM_VO1, ByVal UName As String)
   ''' <summary>
   ''' The id is passed as a String.
   ''' </summary>
   Function TmtExpnMarginCstItemsGetSpecific(ByVal EmciId As String) As VMT_EXPN_MARGIN_CST_ITM_VO1

   ''' <summary>
   ''' The item type and margin value filters are both Long.
   ''' </summary>
   Function TmtExpnMarginItemTypesGetList(ByVal OwnerId As long, ByVal DepotId As long, _
                              ByVal ItemType As long, _
                              ByVal MarginValue As Long, ByVal Skip As long, _
                              ByVal Take As long, ByVal SortExpression As String) As List(Of VMT_EXPN_MARGIN_ITEM_TYPES_VO1)
   ''' <summary>
   ''' Same four filters as the list method above, without paging.
   ''' </summary>
   Function TmtExpnMarginItemTypesGetListCount(ByVal OwnerId As long, ByVal DepotId As long, _
         ByVal ItemType As long, _
         ByVal MarginValue As Long) As Integer
   ''' <summary>
   ''' Takes the view object and UName; returns nothing.
   ''' </summary>
   Sub TmtExpnMarginItemTypesCreate(entity As VMT_EXPN_MARGIN_ITEM_TYPES_VO1, ByVal UName As String)
   ''' <summary>
   ''' Removes by an Int32 id.
   ''' </summary>
   Sub TmtExpnMarginItemTypesDelete(ByVal Id As Int32, ByVal UName As String)
   ''' <summary>
   ''' Takes the same view-object type as the create.
   ''' </summary>
   Sub TmtExpnMarginItemTypesUpdate(entity As VMT_EXPN_MARGIN_ITEM_TYPES_VO1, ByVal UName As String)
   ''' <summary>
   ''' The parameters are declared as Onwer_Id and Depot_Id, so callers using named arguments must
   ''' spell them exactly this way.
   ''' </summary>
   Function TmtExpnMarginItemTypesGetCmbList(ByVal  Onwer_Id As long, ByVal  Depot_Id As long) As List(Of VMT_ITEM_TYPES_VO1)

   ''' <summary>
   ''' Eleven parameters on one line, with the paging arguments last. IflMandatory is a String and
   ''' IflDefaultValue a Long. The filters mix ids with description and name text from related
   ''' tables.
   ''' </summary>
   Function TmtItemFieldsGetList(ByVal IflOwnerId As Long, ByVal IflItemTypeId As Long, ByVal IflListId As Long, ByVal IflMandatory As String, ByVal IflDefaultValue As Long, ByVal IttDescription As String, ByVal IlsName As String, ByVal IlvDescription As String, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String) As List(Of VMT_ITEM_FIELDS_VO1)

   ''' <summary>
   ''' Returns Int32, which is the same type as VB's Integer; it takes the eight filters of
   ''' TmtItemFieldsGetList without paging.
   ''' </summary>
   Function TmtItemFieldsGetListCount(ByVal IflOwnerId As Long, ByVal IflItemTypeId As Long, ByVal IflListId As Long, _
                                             ByVal IflMandatory As String, ByVal IflDefaultValue As Long, ByVal IttDescription As String, _
                                             ByVal IlsName As String, ByVal IlvDescription As String) As Int32
   ' Mantenimiento
   Sub TmtItemFieldsCreate(ByVal o As VMT_ITEM_FIELDS_VO1, ByVal UName As String)
   ''' <summary>
   ''' Removes by an Int32 id.
   ''' </summary>
   Sub TmtItemFieldsDelete(ByVal IFLID As Int32, ByVal UName As String)
   ''' <summary>
   ''' The id is passed as a String.
   ''' </summary>
   Function TmtItemFieldsGetSpecific(ByVal IflId As String) As VMT_ITEM_FIELDS_VO1

   'METODOS CMBLIST PARA GENERAR PANTALLA SEGUN MASK
   Function TmtItemTypesGetList() As List(Of VMT_ITEM_TYPES_VO1)
   ''' <summary>
   ''' Filtered by owner, unlike TmtItemTypesGetList, which takes no arguments and so returns rows
   ''' for all owners.
   ''' </summary>
   Function TmtItemTypesGetCmbList(OwnerId As Long) As List(Of VMT_ITEM_TYPES_VO1)
   ''' <summary>
   ''' Takes no arguments; the combo variant below narrows by OwnerId.
   ''' </summary>
   Function TmtItemListsGetList() As List(Of VMT_ITEM_LISTS_VO1)
   ''' <summary>
   ''' The owner-filtered counterpart of TmtItemListsGetList.
   ''' </summary>
   Function TmtItemListsGetCmbList(OwnerId As Long) As List(Of VMT_ITEM_LISTS_VO1)
   ''' <summary>
   ''' Takes no arguments.
   ''' </summary>
   Function TmtEansGetList() As List(Of VMT_EANS_VO1)
   ''' <summary>
   ''' Also takes no arguments, so it is not owner-filtered even though other combo members are.
   ''' </summary>
   Function TmtEansGetCmbList() As List(Of VMT_EANS_VO1)
   ''' <summary>
   ''' Takes no arguments.
   ''' </summary>
   Function TmtEanStructureObjectsGetList() As List(Of VMT_EAN_STRUCTURE_OBJECTS_VO1)
   ''' <summary>
   ''' Takes no arguments.
   ''' </summary>
   Function TmtEanStructureObjectsGetCmbList() As List(Of VMT_EAN_STRUCTURE_OBJECTS_VO1)
   ''' <summary>
   ''' Takes no arguments.
   ''' </summary>
   Function TmtItemListValuesGetList() As List(Of VMT_ITEMLIST_VALUES_VO1)
   ''' <summary>
   ''' OwnerId and ListId are Integer here, while most other members take Long ids, so callers
   ''' holding Long values must narrow them explicitly.
   ''' </summary>
   Function TmtItemListValuesGetCmbList(ByVal OwnerId As Integer, ByVal ListId As Integer) As List(Of VMT_ITEMLIST_VALUES_VO1)

   'Tarea:TA5109
   Sub TmtMaterialMasterInsert(ByVal entity As VMT_ITEMS_VO1, ByVal UName As String)
   ''' <summary>
   ''' Takes the same VMT_ITEMS_VO1 shape as the insert.
   ''' </summary>
   Sub TmtMaterialMasterUpdate(ByVal entity As VMT_ITEMS_VO1, ByVal UName As String)
   ''' <summary>
   ''' Removes by a Long MAI_ID.
   ''' </summary>
   Sub TmtMaterialMasterDelete(ByVal MAI_ID As Long, ByVal UName As String)
   ''' <summary>
   ''' The paging arguments come right after OwnerId, before the filters, which is the reverse of
   ''' most list members, so positional callers must follow this order.
   ''' </summary>
   Function TmtMaterialMasterGetList(ByVal OwnerId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, ByVal Sku As String, ByVal Sku2 As String, ByVal IdItem As Long, ByVal Description As String, ByVal State As String, ByVal Clasification As String, ByVal EanCode As String) As List(Of VMT_ITEMS_VO1)
   ''' <summary>
   ''' Needs both OwnerId and Id, so the lookup is scoped to one owner.
   ''' </summary>
   Function TmtMaterialMasterGetSpific(ByVal OwnerId As Long, ByVal Id As Long) As VMT_ITEMS_VO1
   'TA6555
   Function TmtMaterialMasterGetListItemType(ByVal OwnerId As Long) As List(Of VMT_ITEM_TYPES_VO1)
   'TA5109
   Function TmtMaterialMasterGetListCount(ByVal OwnerId As Long, ByVal Sku As String, ByVal Sku2 As String, ByVal ItemId As Long, ByVal Description As String, ByVal State As String, ByVal Clasification As String, ByVal EanCode As String) As Integer

   'TA6888
   Function TmtGetInventoryItemsQueryString(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal SortOrder As String, ByVal Skip As Long, ByVal Take As Long, ByVal Mai_Id As Decimal) As Hashtable
   ''' <summary>
   ''' Takes a query as a String and returns a DataTable, whose columns depend on that query rather
   ''' than on a fixed type. The method declared just above returns a Hashtable from owner, depot,
   ''' sort, paging and item arguments instead.
   ''' </summary>
   Function TmtGetInventoryItemsQueryResultSet(ByVal Query As String) As DataTable
   ''' <summary>
   ''' Has the same signature and return type as TmtMaterialMasterGetListItemType.
   ''' </summary>
   Function TmtGetListMaterialType(ByVal OwnerId As Long) As List(Of VMT_ITEM_TYPES_VO1)
   'Tarea: TA6888
   Function TmtGetListUoms(ByVal OwnerId As Long) As List(Of VIN_UOMS_VO1)
   ''' <summary>
   ''' Filters by owner only.
   ''' </summary>
   Function TmtGetListQualityStates(ByVal OwnerId As Long) As List(Of VMT_QUALITY_STATES_VO1)
   'Tarea: TA6888
   Function TmtGetListItemEans(ByVal Mai_Id As Decimal?) As List(Of VMT_ITEM_EANS_VO1)
   ''' <summary>
   ''' Keyed by an item type id, not by an item id.
   ''' </summary>
   Function TmtGetListItemFields(ByVal Item_Type_Id As Long) As List(Of VMT_ITEMFIELDS_DETAIL_VO1)
   ''' <summary>
   ''' Also keyed by item type id.
   ''' </summary>
   Function TmtGetListItemComponents(ByVal Item_Type_Id As Long) As List(Of VMT_ITEM_COMPONENTS_VO1) 'TA6711
   ''' <summary>
   ''' Keyed by item id.
   ''' </summary>
   Function TmtGetListItemUoms(ByVal Item_Id As Long) As List(Of VMT_ITEM_UOMS_VO1)
   ''' <summary>
   ''' Keyed by item id.
   ''' </summary>
   Function TmtGetListItemKardex(ByVal Item_Id As Long) As List(Of VIN_ITEM_KARDEX_VO1)
   ''' <summary>
   ''' Keyed by item id.
   ''' </summary>
   Function TmtGetListItemAudit(ByVal Item_Id As Long) As List(Of VMT_ITEM_AUDIT_VO1)
   ''' <summary>
   ''' Takes no arguments and returns the same type as TmtEansGetList.
   ''' </summary>
   Function TmtGetListEans() As List(Of VMT_EANS_VO1)
   ''' <summary>
   ''' The ids are Decimal?, so Nothing can be passed; the result is a Long.
   ''' </summary>
   Function TmtMaterialMasterInsertCode(ByVal Mai_Id As Decimal?, ByVal Code_Id As Decimal?, ByVal Code_Value As String, ByVal UName As String) As Long
   ''' <summary>
   ''' Takes the code id as Decimal?.
   ''' </summary>
   Sub TmtMaterialMasterDeleteCode(ByVal Code_Id As Decimal?, ByVal UName As String)

   ''' <summary>
   ''' Returns a Long.
   ''' </summary>
   Function TmtMaterialMasterInsertUoms(ByVal Entity As VMT_ITEM_UOMS_VO1, ByVal UName As String) As Long
   ''' <summary>
   ''' The id is Decimal?.
   ''' </summary>
   Sub TmtMaterialMasterDeleteUoms(ByVal Itu_Id As Decimal?, ByVal UName As String)
   ''' <summary>
   ''' Takes the same VMT_ITEM_UOMS_VO1 shape as TmtMaterialMasterInsertUoms.
   ''' </summary>
   Sub TmtMaterialMasterUpdateUniteMeassure(ByVal Entity As VMT_ITEM_UOMS_VO1, ByVal UName As String)
   ''' <summary>
   ''' Takes no arguments and returns a Long.
   ''' </summary>
   Function TmtInterfaceItemsGetSecuence() As Long
   ''' <summary>
   ''' The ByRef counts are Integer? here, so they can come back as Nothing, while the other import
   ''' members use plain Integer. ByRef lets the implementation write the values back into the
   ''' caller's variables.
   ''' </summary>
   Sub InterfaceExecuteImportItems(ByVal Uid As Decimal, ByVal UName As String, ByRef InsertedRows As Integer?, ByRef ReadRows As Integer?)
   ''' <summary>
   ''' Takes the same Uid and UName pair as the import members.
   ''' </summary>
   Function InterfaceGetLogImportItems(ByVal Uid As Decimal, ByVal UName As String) As List(Of VMT_LOADER_LOG_VO1)
   ''' <summary>
   ''' Same shape as the other imports: Uid and UName in, with inserted and read counts written back
   ''' through ByRef Integer.
   ''' </summary>
   Sub InterfaceExecuteImporItemEans(ByVal Uid As Decimal, ByVal UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer)
   ''' <summary>
   ''' Same parameter shape as InterfaceExecuteImporItemEans.
   ''' </summary>
   Sub InterfaceExecuteImporItemUoms(ByVal Uid As Decimal, ByVal UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer)

   'TA6711
   Sub InterfaceExecuteImportItemIB(Uid As Decimal, UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer)
   ''' <summary>
   ''' Keyed by an item id, unlike TmtGetListUoms, which is keyed by owner.
   ''' </summary>
   Function TmtGetSpecificListUoms(ByVal Mai_Id As Long) As List(Of VIN_UOMS_VO1)


   ''' <summary>
   ''' Same Uid, UName and ByRef count shape as the item imports.
   ''' </summary>
   Sub InterfaceExecuteImportInvoice(ByVal Uid As Decimal, ByVal UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer)
   'Estructura EAN
   Function TmtEanStructureGetList(ByVal EstrOwnerId As long, ByVal EstrDepotId As Long, _
                      ByVal EstrEanId As Long, ByVal EanDescription As String, ByVal EstrEanLength As Long, _
                      ByVal EstrDescription As String, ByVal Skip As long, ByVal Take As long, _
                      ByVal SortExpression As String) As List(Of VMT_EAN_STRUCTURE_VO1)

   ''' <summary>
   ''' Six filters, the same as TmtEanStructureGetList without paging.
   ''' </summary>
   Function TmtEanStructureGetListCount(ByVal EstrOwnerId As long, ByVal EstrDepotId As Long, _
                      ByVal EstrEanId As Long, ByVal EanDescription As String, ByVal EstrEanLength As Long, _
                      ByVal EstrDescription As String) As Integer

   ''' <summary>
   ''' Returns a Long. TmtEanStructureLinesGetList is keyed by a Long structure id.
   ''' </summary>
   Function TmtEanStructureInsert(ByVal o As VMT_EAN_STRUCTURE_VO1, ByVal UName As String) As long
   ''' <summary>
   ''' Removes by an Int32 id.
   ''' </summary>
   Sub TmtEanStructureDelete(ByVal ESTRID As Int32, ByVal UName As String)
   ''' <summary>
   ''' Takes the same VMT_EAN_STRUCTURE_VO1 shape as the insert.
   ''' </summary>
   Sub TmtEanStructureUpdate(ByVal o As VMT_EAN_STRUCTURE_VO1, ByVal UName As String)
   ''' <summary>
   ''' No paging or sort arguments, so every line for the given structure id is returned in one
   ''' list.
   ''' </summary>
   Function TmtEanStructureLinesGetList(ByVal STRLSTRUCTUREID As long) As List(Of VMT_EAN_STRUCTURE_LINES_VO1)
   ''' <summary>
   ''' A Sub, so no line id comes back.
   ''' </summary>
   Sub TmtEanStructureLinesInsert(ByVal o As VMT_EAN_STRUCTURE_LINES_VO1, ByVal UName As String)
   ''' <summary>
   ''' Removes a line by an Int32 id.
   ''' </summary>
   Sub TmtEanStructureLinesDelete(ByVal STRLID As Int32, ByVal UName As String)
   ''' <summary>
   ''' Takes the same line view object as the insert.
   ''' </summary>
   Sub TmtEanStructureLinesUpdate(ByVal o As VMT_EAN_STRUCTURE_LINES_VO1, ByVal UName As String)

   'Tareas
   Function TmtRatingTypesGetList(ByVal RtypId As Long, ByVal RtypOwnerId As long, ByVal RtypDepotId As Long, _
                             ByVal RtypName As String, ByVal RtypDescription As String, ByVal Skip As long, _
                             ByVal Take As long, ByVal SortExpression As String) As List(Of VMT_RATING_TYPES_VO1)
   ''' <summary>
   ''' Includes an RtypId filter as well as the owner, depot, name and description filters.
   ''' </summary>
   Function TmtRatingTypesGetListCount(ByVal RtypId As Long, ByVal RtypOwnerId As long, ByVal RtypDepotId As Long, _
                      ByVal RtypName As String, ByVal RtypDescription As String) As Integer
   ''' <summary>
   ''' A Sub taking the view object and UName.
   ''' </summary>
   Sub TmtRatingTypesInsert(ByVal o As VMT_RATING_TYPES_VO1, ByVal UName As String)
   ''' <summary>
   ''' Removes by an Int32 id.
   ''' </summary>
   Sub TmtRatingTypesDelete(ByVal RtypId As Int32, ByVal UName As String)
   ''' <summary>
   ''' Same view-object type as the insert.
   ''' </summary>
   Sub TmtRatingTypesUpdate(ByVal o As VMT_RATING_TYPES_VO1, ByVal UName As String)


   'Tarifas taskas 
   Function TmtRatingTaskGetList(ByVal RtskId As Long, ByVal RtskOwnerId As long, ByVal RtskDepotId As Long, _
                    ByVal RtskTaskTypeId As Long, ByVal RtskRatingTypeId As long, ByVal RtskDateFrom As Date?, ByVal RtskDateTo As Date?, _
                    ByVal RtskEachQty As long, ByVal RtskMinValue As long, ByVal RtskMinValueEach As long, _
                    ByVal RtskMinValueScore As long, ByVal RtskMaxValue As long, ByVal RtskMaxValueEach As long, _
                    ByVal RtskMaxValueScore As long, ByVal Skip As long, ByVal Take As long, ByVal SortExpression As String) As List(Of VMT_RATING_TASKS_VO1)
   ''' <summary>
   ''' The date bounds are Date?, so either can be left as Nothing; every numeric filter is a Long.
   ''' The filters are the same as in TmtRatingTaskGetList without paging.
   ''' </summary>
   Function TmtRatingTaskGetListCount(ByVal RtskId As Long, ByVal RtskOwnerId As long, ByVal RtskDepotId As Long, _
                   ByVal RtskTaskTypeId As Long, ByVal RtskRatingTypeId As long, ByVal RtskDateFrom As Date?, ByVal RtskDateTo As Date?, _
                   ByVal RtskEachQty As long, ByVal RtskMinValue As long, ByVal RtskMinValueEach As long, _
                   ByVal RtskMinValueScore As long, ByVal RtskMaxValue As long, ByVal RtskMaxValueEach As long, _
                   ByVal RtskMaxValueScore As long) As Integer

   ''' <summary>
   ''' Takes no arguments.
   ''' </summary>
   Function TmtRatingTaskGetListTaskType() As List(Of VMT_TASK_TYPE_VO1)
   ''' <summary>
   ''' Takes no arguments, so rating types are not narrowed by owner or depot here.
   ''' </summary>
   Function TmtRatingTaskGetListRatingTypes() As List(Of VMT_RATING_TYPES_VO1)
   ''' <summary>
   ''' A Sub taking the view object and UName.
   ''' </summary>
   Sub TmtRatingTaskInsert(ByVal o As VMT_RATING_TASKS_VO1, ByVal UName As String)
   ''' <summary>
   ''' Removes by an Int32 id.
   ''' </summary>
   Sub TmtRatingTaskDelete(ByVal RtskId As Int32, ByVal UName As String)
   ''' <summary>
   ''' Same view-object type as the insert.
   ''' </summary>
   Sub TmtRatingTaskUpdate(ByVal o As VMT_RATING_TASKS_VO1, ByVal UName As String)

   ''' <summary>
   ''' Name is Optional with a default of Nothing. The result is a list of TMT_TASK_TYPES rather
   ''' than a view object.
   ''' </summary>
   Function TmtTaskTypesExceptByOwnerAndDepot(ByVal OwnerId As Long, ByVal DepotId As long, Optional ByVal Name As String = Nothing) As List(Of TMT_TASK_TYPES)
   'Tarifas Bodega 
   Function TmtRatingDepotsGetList(ByVal RdptOwnerId As long, ByVal RdptDepotId As Long, ByVal RtypName As String, _
                    ByVal RdptRatingTypeId As long, ByVal RdptDateFrom As Date, ByVal RdptDateTo As Date, _
                    ByVal Skip As Long, ByVal Take As long, ByVal SortExpression As String) As List(Of VMT_RATING_DEPOTS_VO1)
   ''' <summary>
   ''' The date bounds here are plain Date, so both must be supplied, unlike the Date? bounds of the
   ''' rating-task members.
   ''' </summary>
   Function TmtRatingDepotsGetListCount(ByVal RdptOwnerId As long, ByVal RdptDepotId As Long, ByVal RtypName As String, _
                                      ByVal RdptRatingTypeId As long, ByVal RdptDateFrom As Date, ByVal RdptDateTo As Date) As Integer
   ''' <summary>
   ''' A Sub taking the view object and UName.
   ''' </summary>
   Sub TmtRatingDepotsInsert(ByVal o As VMT_RATING_DEPOTS_VO1, ByVal UName As String)
   ''' <summary>
   ''' Removes by an Integer id.
   ''' </summary>
   Sub TmtRatingDepotsDelete(ByVal RdptId As Integer, ByVal UName As String)
   ''' <summary>
   ''' Same view-object type as the insert.
   ''' </summary>
   Sub TmtRatingDepotsUpdate(ByVal o As VMT_RATING_DEPOTS_VO1, ByVal UName As String)

   '-------------------------------
   'DIC2013- RESTRICIONES
   '-------------------------------
   Function TmtRestrictionAttributesGetCList(Optional ByVal ObjectId As Long = 0) As List(Of TMT_RESTRICTION_ATTRIBUTES)
   ''' <summary>
   ''' TaskTypeId defaults to 0 when omitted.
   ''' </summary>
   Function TmtRestrictionObjectsGetCList(Optional ByVal TaskTypeId As Long = 0) As List(Of TMT_RESTRICTION_OBJECTS)
   ''' <summary>
   ''' All three ids are Optional and default to 0.
   ''' </summary>
   Function TmtRestrictionObjectsGetByTaskType(Optional ByVal TaskTypeId As Long = 0, Optional ByVal ObjectId As Long = 0 _
                                               , Optional ByVal AttributeId As Long = 0) As List(Of VMT_RESTRICTION_OBJECTS_VO1)

   ''' <summary>
   ''' Has no As clause, so its return type is Object; callers must cast it. All filters after
   ''' SortExpression are Optional.
   ''' </summary>
   Function TmtRestrictionObjectsGetByFilter(ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, _
                               Optional ByVal Name As String = Nothing, _
                               Optional ByVal ObjAlias As String = Nothing, Optional ByVal Description As String = Nothing, _
                               Optional ByVal TaskTypeId As Long = 0, Optional ByVal State As String = Nothing)
   ''' <summary>
   ''' Returns a Long, while the older count members return Integer.
   ''' </summary>
   Function TmtRestrictionObjectsGetCountByFilter(Optional ByVal Name As String = Nothing, _
                               Optional ByVal ObjAlias As String = Nothing, Optional ByVal Description As String = Nothing, _
                               Optional ByVal TaskTypeId As Long = 0, Optional ByVal State As String = Nothing) As Long

   ''' <summary>
   ''' Returns a VMT_RESTRICTION_OBJECTS_VO2, not the entity type that create and update return.
   ''' </summary>
   Function TmtRestrictionObjectsGetById(ObjectId As Long) As VMT_RESTRICTION_OBJECTS_VO2
   ''' <summary>
   ''' Returns a TMT_RESTRICTION_OBJECTS, so the caller receives an instance of the entity type
   ''' after the call.
   ''' </summary>
   Function TmtRestrictionObjectsCreate(ByVal o As TMT_RESTRICTION_OBJECTS, ByVal UName As String) As TMT_RESTRICTION_OBJECTS
   ''' <summary>
   ''' Also returns the entity type.
   ''' </summary>
   Function TmtRestrictionObjectsUpdate(ByVal o As TMT_RESTRICTION_OBJECTS, ByVal UName As String) As TMT_RESTRICTION_OBJECTS
   ''' <summary>
   ''' Removes by a Long id.
   ''' </summary>
   Sub TmtRestrictionObjectsDelete(ByVal ObjectId As Long, ByVal UName As String)
   ''' <summary>
   ''' Takes a Long named CaseId and returns a Boolean.
   ''' </summary>
   Function TmtRestrictionObjectsEnabledToDeleted(ByVal CaseId As Long) As Boolean
   ''' <summary>
   ''' The lookup is scoped by TaskTypeId as well as Name.
   ''' </summary>
   Function TmtRestrictionObjectsGetByName(TaskTypeId As Long, Name As String) As VMT_RESTRICTION_OBJECTS_VO2

   ''' <summary>
   ''' Takes no arguments.
   ''' </summary>
   Function TmtRestDataTypesGetCList() As List(Of TMT_RESTRICTION_DATATYPES)
   ''' <summary>
   ''' All three filters are Optional strings defaulting to Nothing.
   ''' </summary>
   Function TmtRestDataTypesGetByFilter(ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, _
                            Optional ByVal Name As String = Nothing, _
                            Optional ByVal DataTypeAlias As String = Nothing, _
                            Optional ByVal Quote As String = Nothing) As List(Of TMT_RESTRICTION_DATATYPES)
   ''' <summary>
   ''' Same optional filters as TmtRestDataTypesGetByFilter, returning a Long.
   ''' </summary>
   Function TmtRestDataTypesGetCountByFilter(Optional ByVal Name As String = Nothing, _
                            Optional ByVal DataTypeAlias As String = Nothing, Optional ByVal Quote As String = Nothing) As Long
   ''' <summary>
   ''' Returns the entity type.
   ''' </summary>
   Function TmtRestDataTypesCreate(ByVal o As TMT_RESTRICTION_DATATYPES, ByVal UName As String) As TMT_RESTRICTION_DATATYPES
   ''' <summary>
   ''' Returns the entity type.
   ''' </summary>
   Function TmtRestDataTypesUpdate(ByVal o As TMT_RESTRICTION_DATATYPES, ByVal UName As String) As TMT_RESTRICTION_DATATYPES
   ''' <summary>
   ''' Removes by a Long id.
   ''' </summary>
   Sub TmtRestDataTypesDelete(ByVal DataTypeId As Long, ByVal UName As String)
   ''' <summary>
   ''' The parameter is named ObjectId although it is passed to a data-type member; it returns a
   ''' Boolean.
   ''' </summary>
   Function TmtRestDataTypesEnabledToDeleted(ByVal ObjectId As Long) As Boolean
   ''' <summary>
   ''' Looks up by Name alone, with no owner or object scope.
   ''' </summary>
   Function TmtRestDataTypesGetByName(ByVal Name As String) As TMT_RESTRICTION_DATATYPES

   ''' <summary>
   ''' Has the same parameter and return types as TmtRestrictionAttributesGetCList.
   ''' </summary>
   Function TmtRestAttributesGetCList(Optional ByVal ObjectId As Long = 0) As List(Of TMT_RESTRICTION_ATTRIBUTES)
   ''' <summary>
   ''' The last Optional filter is named Queryable.
   ''' </summary>
   Function TmtRestAttributesGetByFilter(ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, _
                            Optional ByVal Name As String = Nothing, _
                            Optional ByVal AttAlias As String = Nothing, _
                            Optional ByVal ObjectId As Long = 0, Optional ByVal DataTypeId As Long = 0, _
                            Optional ByVal State As String = Nothing, Optional ByVal Description As String = Nothing, _
                            Optional ByVal Queryable As String = Nothing) As List(Of VMT_REST_ATTRIBUTES_VO1)

   ''' <summary>
   ''' The last Optional filter is named Query here, not Queryable as in the list member, so
   ''' named-argument calls must use each member's own spelling.
   ''' </summary>
   Function TmtRestAttributesGetCountByFilter(Optional ByVal Name As String = Nothing, _
                            Optional ByVal AttAlias As String = Nothing, _
                            Optional ByVal ObjectId As Long = 0, Optional ByVal DataTypeId As Long = 0, _
                            Optional ByVal State As String = Nothing, Optional ByVal Description As String = Nothing, Optional ByVal Query As String = Nothing) As Long

   ''' <summary>
   ''' Returns the entity type.
   ''' </summary>
   Function TmtRestAttributesCreate(ByVal o As TMT_RESTRICTION_ATTRIBUTES, ByVal UName As String) As TMT_RESTRICTION_ATTRIBUTES
   ''' <summary>
   ''' Returns the entity type.
   ''' </summary>
   Function TmtRestAttributesUpdate(ByVal o As TMT_RESTRICTION_ATTRIBUTES, ByVal UName As String) As TMT_RESTRICTION_ATTRIBUTES
   ''' <summary>
   ''' Removes by a Long id.
   ''' </summary>
   Sub TmtRestAttributesDelete(ByVal AttributeId As Long, ByVal UName As String)
   ''' <summary>
   ''' Returns a Boolean.
   ''' </summary>
   Function TmtRestAttributesEnabledToDeleted(ByVal AttributeId As Long) As Boolean
   ''' <summary>
   ''' The name lookup is scoped by ObjectId.
   ''' </summary>
   Function TmtRestAttributesGetByName(ByVal ObjectId As Long, ByVal Name As String) As VMT_REST_ATTRIBUTES_VO1

   ''' <summary>
   ''' Takes no arguments.
   ''' </summary>
   Function TmtRestConjuctionsGetCList() As List(Of TMT_RESTRICTION_CONJUCTIONS)
   ''' <summary>
   ''' All filters after SortExpression are Optional strings defaulting to Nothing.
   ''' </summary>
   Function TmtRestConjuctionsGetByFilter(ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional ByVal Name As String = Nothing, _
                               Optional ByVal CnjAlias As String = Nothing, Optional ByVal State As String = Nothing) As List(Of TMT_RESTRICTION_CONJUCTIONS)

   ''' <summary>
   ''' Same three optional filters, returning a Long.
   ''' </summary>
   Function TmtRestConjuctionsGetCountByFilter(Optional ByVal Name As String = Nothing, _
                               Optional ByVal CnjAlias As String = Nothing, Optional ByVal State As String = Nothing) As Long
   ''' <summary>
   ''' Returns the entity type.
   ''' </summary>
   Function TmtRestConjuctionsCreate(ByVal o As TMT_RESTRICTION_CONJUCTIONS, ByVal UName As String) As TMT_RESTRICTION_CONJUCTIONS
   ''' <summary>
   ''' Returns the entity type.
   ''' </summary>
   Function TmtRestConjuctionsUpdate(ByVal o As TMT_RESTRICTION_CONJUCTIONS, ByVal UName As String) As TMT_RESTRICTION_CONJUCTIONS
   ''' <summary>
   ''' Removes by a Long id.
   ''' </summary>
   Sub TmtRestConjuctionsDelete(ByVal CojuctionsId As Long, ByVal UName As String)
   ''' <summary>
   ''' Returns a Boolean.
   ''' </summary>
   Function TmtRestConjuctionsEnabledToDeleted(ByVal ConjuctionId As Long) As Boolean
   ''' <summary>
   ''' Looks up by Name alone.
   ''' </summary>
   Function TmtRestConjuctionsGetByName(ByVal Name As String) As TMT_RESTRICTION_CONJUCTIONS

   ''' <summary>
   ''' Takes no arguments.
   ''' </summary>
   Function TmtRestOperandTypesGetCList() As List(Of TMT_RESTRICTION_OPERANDTYPES)

    ''' <summary>
    ''' DataTypeId is a Long defaulting to 0.
    ''' </summary>
    Function TmtRestOperandTypesGetByFilter(ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, _
                            Optional ByVal DataTypeId As Long = 0, _
                            Optional ByVal OpdAlias As String = Nothing, _
                            Optional ByVal IsConstant As String = Nothing, _
                            Optional ByVal State As String = Nothing) As List(Of VMT_REST_OPERANDTYPES_VO1)
   ''' <summary>
   ''' Here DataTypeId is a String defaulting to Nothing, whereas the list member takes a Long
   ''' defaulting to 0, so the same filter must be passed in two forms.
   ''' </summary>
   Function TmtRestOperandTypesGetCountByFilter(Optional ByVal DataTypeId As String = Nothing, _
                            Optional ByVal OpdAlias As String = Nothing, _
                            Optional ByVal IsConstant As String = Nothing, _
                            Optional ByVal State As String = Nothing) As Long
   ''' <summary>
   ''' Returns the entity type.
   ''' </summary>
   Function TmtRestOperandTypesCreate(ByVal o As TMT_RESTRICTION_OPERANDTYPES, ByVal UName As String) As TMT_RESTRICTION_OPERANDTYPES
   ''' <summary>
   ''' Returns the entity type.
   ''' </summary>
   Function TmtRestOperandTypesUpdate(ByVal o As TMT_RESTRICTION_OPERANDTYPES, ByVal UName As String) As TMT_RESTRICTION_OPERANDTYPES
   ''' <summary>
   ''' Removes by a Long id.
   ''' </summary>
   Sub TmtRestOperandTypesDelete(ByVal OperandTypeId As Long, ByVal UName As String)
   ''' <summary>
   ''' Returns a Long, unlike the Boolean of the data-type, attribute and conjunction members.
   ''' </summary>
   Function TmtRestOperandTypesEnabledToDeleted(ByVal OperandTypeId As Long) As Long
   ''' <summary>
   ''' Keyed by DataTypeId and OpdAlias rather than by a name.
   ''' </summary>
   Function TmtRestOperandTypesGetByName(ByVal DataTypeId As Long, ByVal OpdAlias As String) As VMT_REST_OPERANDTYPES_VO1

   ''' <summary>
   ''' Takes no arguments.
   ''' </summary>
   Function TmtRestOperatorsGetCList() As List(Of TMT_RESTRICTION_OPERATORS)
   ''' <summary>
   ''' The filters are Optional strings defaulting to Nothing.
   ''' </summary>
   Function TmtRestOperatorsGetByFilter(ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, _
                            Optional ByVal Name As String = Nothing, _
                            Optional ByVal OprAlias As String = Nothing, Optional ByVal HasOperand As String = Nothing, _
                            Optional ByVal State As String = Nothing) As List(Of TMT_RESTRICTION_OPERATORS)
   ''' <summary>
   ''' Same four optional filters, returning a Long.
   ''' </summary>
   Function TmtRestOperatorsGetCountByFilter(Optional ByVal Name As String = Nothing, _
                            Optional ByVal OprAlias As String = Nothing, Optional ByVal HasOperand As String = Nothing, _
                            Optional ByVal State As String = Nothing) As Long
   ''' <summary>
   ''' Returns the entity type.
   ''' </summary>
   Function TmtRestOperatorsCreate(ByVal o As TMT_RESTRICTION_OPERATORS, ByVal UName As String) As TMT_RESTRICTION_OPERATORS
   ''' <summary>
   ''' Returns the entity type.
   ''' </summary>
   Function TmtRestOperatorsUpdate(ByVal o As TMT_RESTRICTION_OPERATORS, ByVal UName As String) As TMT_RESTRICTION_OPERATORS
   ''' <summary>
   ''' Removes by a Long id.
   ''' </summary>
   Sub TmtRestOperatorsDelete(ByVal OperatorsId As Long, ByVal UName As String)
   ''' <summary>
   ''' Returns a Long.
   ''' </summary>
   Function TmtRestOperatorsEnabledToDeleted(ByVal OperatorsId As Long) As Long
   ''' <summary>
   ''' Looks up by Name alone.
   ''' </summary>
   Function TmtRestOperatorsGetByName(ByVal Name As String) As TMT_RESTRICTION_OPERATORS

   ''' <summary>
   ''' OperandType defaults to 0.
   ''' </summary>
   Function TmtRestOperandsGetCList(Optional ByVal OperandType As Long = 0) As List(Of TMT_RESTRICTION_OPERANDS)
   ''' <summary>
   ''' OperandTypeId defaults to 0, and the string filters default to Nothing.
   ''' </summary>
   Function TmtRestOperandsGetByFilter(ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, _
                            Optional ByVal Name As String = Nothing, Optional ByVal OpdAlias As String = Nothing, _
                            Optional ByVal OperandTypeId As Long = 0, _
                            Optional ByVal Description As String = Nothing, Optional ByVal State As String = Nothing) As List(Of VMT_REST_OPERANDS_VO1)
   ''' <summary>
   ''' Same optional filters as TmtRestOperandsGetByFilter, returning a Long.
   ''' </summary>
   Function TmtRestOperandsGetCountByFilter(Optional ByVal Name As String = Nothing, Optional ByVal OpdAlias As String = Nothing, _
                            Optional ByVal OperandTypeId As Long = 0, _
                            Optional ByVal Description As String = Nothing, Optional ByVal State As String = Nothing) As Long
   ''' <summary>
   ''' Returns the entity type.
   ''' </summary>
   Function TmtRestOperandsCreate(ByVal o As TMT_RESTRICTION_OPERANDS, ByVal UName As String) As TMT_RESTRICTION_OPERANDS
   ''' <summary>
   ''' Returns the entity type.
   ''' </summary>
   Function TmtRestOperandsUpdate(ByVal o As TMT_RESTRICTION_OPERANDS, ByVal UName As String) As TMT_RESTRICTION_OPERANDS
   ''' <summary>
   ''' Removes by a Long id.
   ''' </summary>
   Sub TmtRestOperandsDelete(ByVal OperandsId As Long, ByVal UName As String)
   ''' <summary>
   ''' Returns a Long.
   ''' </summary>
   Function TmtRestOperandsEnabledToDeleted(ByVal OperandsId As Long) As Long
   ''' <summary>
   ''' Returns a view object, VMT_REST_OPERANDS_VO1, rather than the entity type.
   ''' </summary>
   Function TmtRestOperandsGetByName(ByVal Name As String) As VMT_REST_OPERANDS_VO1

    ''' <summary>
    ''' All three ids are Optional and default to 0. There are no paging arguments.
    ''' </summary>
    Function TmtRestrictionSortCriteriaGetByFilter(Optional ByVal TaskTypeId As Long = 0, Optional ByVal ObjectId As Long = 0 _
                                                  , Optional ByVal AttributeId As Long = 0) As List(Of VMT_REST_SORTCRITERIA_VO1)

    ''' <summary>
    ''' Needs both a rule id and an attribute id, and returns a single TMT_RESTRICTION_SORTCRITERIA
    ''' entity.
    ''' </summary>
    Function TmtRestrictionGetByRuleAndAttribute(ByVal RuleId As Long, ByVal AttributeId As Long) As TMT_RESTRICTION_SORTCRITERIA


   ''' <summary>
   ''' OwnerId and DepotId default to 0 when omitted.
   ''' </summary>
   Function TmtRulesGetByFilter(ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, _
                            Optional ByVal OwnerId As Long = 0, Optional ByVal DepotId As Long = 0, _
                            Optional ByVal Name As String = Nothing, Optional ByVal State As String = Nothing) As List(Of VMT_RULES_VO1)

   ''' <summary>
   ''' Same optional filters as TmtRulesGetByFilter, returning a Long.
   ''' </summary>
   Function TmtRulesGetCountByFilter(Optional ByVal OwnerId As Long = 0, Optional ByVal DepotId As Long = 0, _
                         Optional ByVal Name As String = Nothing, Optional ByVal State As String = Nothing) As Long
   ''' <summary>
   ''' Removes by a Long id.
   ''' </summary>
   Sub TmtRulesDelete(ByVal Id As Long, ByVal UName As String)
   ''' <summary>
   ''' Returns a view object.
   ''' </summary>
   Function TmtRulesGetById(ByVal RuleId As Long) As VMT_RULES_VO1
   ''' <summary>
   ''' Takes a target owner and depot alongside the source RuleId. As a Sub it returns no id for the
   ''' copy, and the user argument is named User rather than UName.
   ''' </summary>
   Sub TmtRulesClone(ByVal RuleId As Long, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal User As String)
   ''' <summary>
   ''' Takes no arguments.
   ''' </summary>
   Function TmtRulesGetListTmtPickLabelTypes() As List(Of VMT_PICK_LABEL_TYPES_VO1)

   ''' <summary>
   ''' The task type is passed as a String code, not as a numeric id.
   ''' </summary>
   Function TmtStrategiesGetCList(ByVal OwnerId As long, ByVal DepotId As long, ByVal CodeTaskType As String) As List(Of TMT_STRATEGIES)
   ''' <summary>
   ''' Every filter is Optional, and there are no paging arguments.
   ''' </summary>
   Function TmtStrategiesGetByFilter(Optional ByVal OwnerId As Long = 0, Optional ByVal DepotId As Long = 0, Optional ByVal TaskTypeId As Long = 0, _
                            Optional ByVal State As String = Nothing) As List(Of VMT_STRATEGIES_VO1)

   ''' <summary>
   ''' Returns VOB_STRATEGIES_VO1, while TmtStrategiesGetById returns VMT_STRATEGIES_VO1 for the
   ''' same Long id argument.
   ''' </summary>
   Function VobStrategiesGetById(ByVal Id As long) As VOB_STRATEGIES_VO1
   ''' <summary>
   ''' Returns VMT_STRATEGIES_VO1.
   ''' </summary>
   Function TmtStrategiesGetById(ByVal Id As Long) As VMT_STRATEGIES_VO1

   ''' <summary>
   ''' Removes by a Long id.
   ''' </summary>
   Sub TmtStrategiesDelete(ByVal Id As Long, ByVal UName As String)
   ''' <summary>
   ''' TaskTypeId comes first, and Name is Optional.
   ''' </summary>
   Function TmtRulesFind(ByVal TaskTypeId As long, ByVal OwnerId As long, ByVal DepotId As Long, Optional ByVal Name As String = Nothing) As List(Of TMT_RULES)
   ''' <summary>
   ''' Keyed by owner, depot and a String task type code.
   ''' </summary>
   Function TmtStrategiesGetListStrategies(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal CodeTaskType As String) As List(Of VOB_STRATEGIES_VO1)
   ''' <summary>
   ''' Same arguments as TmtStrategiesGetListStrategies, but it returns VMT_STRATEGIES_VO1.
   ''' </summary>
   Function TmtStrategiesGetListTmtStrategies(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal CodeTaskType As String) As List(Of VMT_STRATEGIES_VO1)
   ''' <summary>
   ''' Takes no arguments and returns a Long.
   ''' </summary>
   Function TmtStrategyRulesGetUID() As Long
   ''' <summary>
   ''' Takes no arguments.
   ''' </summary>
   Function TmtTaskTypesGetByCList() As List(Of TMT_TASK_TYPES)
   ''' <summary>
   ''' Keyed by a Long task type id.
   ''' </summary>
   Function GetRuleQuantityFunctions(ByVal TaskTypeId As long) As List(Of TMT_RULE_QUANTITY_FUNCTIONS)
   ''' <summary>
   ''' Returns generic ComboItemDto entries rather than a table-specific type.
   ''' </summary>
   Function TlyStateTypes() As List(Of ComboItemDto)

   ''' <summary>
   ''' Obtiene una lista de EtiquetaBE
   ''' </summary>
   ''' <param name="IdPropietario">Propietario</param>
   ''' <returns>Listado de Etiquetas</returns>
   Function ConsultarEtiquetas(ByVal IdPropietario As Integer) As List(Of EtiquetaBE)

   'TAREA:TA5943
   Function TmtCarrierTypesGetList(ByVal Ownerid As Long, ByVal CtrCode As String, _
                                       ByVal CtrName As String, ByVal CtrDescription As String, _
                                       ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String) As List(Of VMT_CARRIER_TYPES_VO1)
   ''' <summary>
   ''' Returns Int32; it takes the same four filters as TmtCarrierTypesGetList without paging.
   ''' </summary>
   Function TmtCarrierTypesGetListCount(ByVal Ownerid As Long, ByVal CtrCode As String, _
                                     ByVal CtrName As String, ByVal CtrDescription As String) As Int32
   'MANTTOS
   Sub TmtCarrierTypesInsert(ByVal o As VMT_CARRIER_TYPES_VO1, ByVal UName As String)
   ''' <summary>
   ''' Removes by an Int32 id.
   ''' </summary>
   Sub TmtCarrierTypesDelete(ByVal CtrId As Int32, ByVal UName As String)
   ''' <summary>
   ''' Takes the same view-object type as the insert.
   ''' </summary>
   Sub TmtCarrierTypesUpdate(ByVal o As VMT_CARRIER_TYPES_VO1, ByVal UName As String)

   'TAREA-TA4405
   Function TmtOwnerDepotsUpdateParameters(ByVal o As TMT_OWNER_DEPOTS, ByVal UName As String) As TMT_OWNER_DEPOTS
   ''' <summary>
   ''' Despite List in its name, it returns a single VMT_OWNER_DEPOTS_VO1 for one owner and depot
   ''' pair.
   ''' </summary>
   Function OwnerDepotGetList(ByVal OwnerId As Long, ByVal DepotId As Long) As VMT_OWNER_DEPOTS_VO1
   'TAREA-TA4141
   Function VmtItemsGetList(ByVal MaiOwnerId As Long, ByVal MaiSku As String) As VMT_ITEMS_VO1

   'Menu
   Function TmtMenuItemsGetList(ByVal MitName As String, _
               ByVal MitAssemblyName As String, ByVal MitObjectName As String, ByVal MitRootId As Long, _
               ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String) As List(Of VMT_MENU_ITEMS_VO1)

   ''' <summary>
   ''' Same four filters as TmtMenuItemsGetList, without paging.
   ''' </summary>
   Function TmtMenuItemsGetListCount(ByVal MitName As String, ByVal MitAssemblyName As String, _
                                     ByVal MitObjectName As String, ByVal MitRootId As Long) As Integer
   ''' <summary>
   ''' A Sub taking the view object and UName.
   ''' </summary>
   Sub TmtMenuItemsCreate(ByVal o As VMT_MENU_ITEMS_VO1, ByVal UName As String)
   ''' <summary>
   ''' Removes by an Int32 id.
   ''' </summary>
   Sub TmtMenuItemsDelete(ByVal MitId As Int32, ByVal UName As String)
   ''' <summary>
   ''' Same view-object type as the create.
   ''' </summary>
   Sub TmtMenuItemsUpdate(ByVal entity As VMT_MENU_ITEMS_VO1, ByVal UName As String)

   ''' <summary>
   ''' Takes no arguments.
   ''' </summary>
   Function TmtMenuItemsTypeGetCmbList() As List(Of VMT_MENUITEM_TYPES_VO1)
   ''' <summary>
   ''' Takes no arguments.
   ''' </summary>
   Function TmtMenuItemsRootGetCmbList() As List(Of VMT_MENU_ITEMS_VO1)
   ''' <summary>
   ''' Takes no arguments.
   ''' </summary>
   Function TmtMenuItemsAssembliesGetCmbList() As List(Of VMT_ASSEMBLIES_VO1)

   'Marca
   Function TmtBrandGetList(ByVal OwnerId As long, ByVal BRD_CODE As String, ByVal BRD_NAME As String, ByVal BRD_DESCRIPTION As String, ByVal Skip As long, ByVal Take As long, ByVal SortExpression As String) As List(Of VMT_BRANDS_VO1)
   ''' <summary>
   ''' Same four filters as TmtBrandGetList, without paging.
   ''' </summary>
   Function TmtBrandGetListCount(ByVal OwnerId As Long, ByVal BRD_CODE As String, ByVal BRD_NAME As String, ByVal BRD_DESCRIPTION As String) As Integer
   ''' <summary>
   ''' Takes OwnerId as a separate argument next to the view object, unlike most create members.
   ''' </summary>
   Sub TmtBrandCreate(ByVal o As VMT_BRANDS_VO1, ByVal OwnerId As long, ByVal UName As String)
   ''' <summary>
   ''' Removes by a Long id.
   ''' </summary>
   Sub TmtBrandDelete(ByVal p_BRD_ID As Long, ByVal UName As String)
   ''' <summary>
   ''' Takes no separate OwnerId, unlike the create.
   ''' </summary>
   Sub TmtBrandUpdate(ByVal entity As VMT_BRANDS_VO1, ByVal UName As String)

   ''' <summary>
   ''' Keyed by owner.
   ''' </summary>
   Function TmtBrandGetListCmb(ByVal OwnerId As long) As List(Of VMT_BRANDS_VO1)

   'Proveedores combo
   Function TmtProvidersGetListCmb(ByVal OwnerId As Long, Optional ByVal PrvId As String = Nothing) As List(Of VMT_PROVIDERS_VO1)

   ''' <summary>
   ''' Looked up by depot and a String code; returns an entity.
   ''' </summary>
   Function TlyPlatformsGetByCode(ByVal DepotId As long, ByVal Code As String) As TLY_PLATFORMS
   ''' <summary>
   ''' Looked up by depot and a String code.
   ''' </summary>
   Function TlyTrafficAreasGetByCode(ByVal DepotId As long, ByVal Code As String) As TLY_TRAFFIC_AREAS
   ''' <summary>
   ''' Returns a view object rather than an entity.
   ''' </summary>
   Function TlyRackPositionsGetByCode(ByVal DepotId As long, ByVal Code As String) As VLY_RACK_POSITIONS_VO1
   ''' <summary>
   ''' Takes no arguments.
   ''' </summary>
   Function TlyLocationTypeCmbList() As List(Of TLY_LOCATION_TYPES)

   ''' <summary>
   ''' Keyed by owner and depot.
   ''' </summary>
   Function TobProcessOrderTypeCmbList(OwnerId As Long, DepotId As Long) As List(Of TOB_PROCESS_ORDER_TYPES)

   ''' <summary>
   ''' Keyed by item id.
   ''' </summary>
   Function VmtGetListItemCycleCounting(ByVal ItemId As Long) As List(Of VMT_ITEM_CYCLE_COUNTING_VO1)
   ''' <summary>
   ''' Takes no arguments.
   ''' </summary>
   Function VmtGetListFrequencies() As List(Of VMT_SCHDLR_FREQUENCIES_VO1)

   ''' <summary>
   ''' Takes loose fields rather than a view object. Both dates are plain DateTime, so an end date
   ''' must always be supplied.
   ''' </summary>
   Sub UpdateCycleCounting(ByVal ICC_ID As Decimal, ByVal USERNAME As String, ByVal ICC_ITEM_ID As Decimal, ByVal ICC_FRECUENCY As String, ByVal ICC_INTERVAL As Decimal, ByVal ICC_START_DATE As DateTime, ByVal ICC_END_DATE As DateTime, ByVal ICC_USERTASK As String, ByVal ICC_ALERT As Boolean)
   ''' <summary>
   ''' Removes by a Decimal id.
   ''' </summary>
   Sub DeleteCycleCounting(ByVal ICC_ID As Decimal, ByVal USERNAME As String)
   ''' <summary>
   ''' Returns a Decimal. Owner, depot and USERNAME come after the cycle-counting fields.
   ''' </summary>
   Function CreateCycleCounting(ByVal ICC_ITEM_ID As Decimal, ByVal ICC_FRECUENCY As String, ByVal ICC_INTERVAL As Decimal, ByVal ICC_START_DATE As DateTime, ByVal ICC_END_DATE As DateTime, ByVal ICC_USERTASK As String, ByVal ICC_ALERT As Boolean, ByVal OwnerId As Decimal, ByVal DepotId As Decimal, ByVal USERNAME As String) As Decimal

   'TAREA-TA5941
    Function TobProcessOrderTypesGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal PotName As String, _
                                      ByVal PotDescription As String, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String) As List(Of VOB_PROCESS_ORDER_TYPES_VO1)

   ''' <summary>
   ''' Same filters as TobProcessOrderTypesGetList, without paging.
   ''' </summary>
   Function TobProcessOrderTypesGetListCount(ByVal OwnerId As Long, ByVal DepotId As Long, _
                         ByVal PotName As String, ByVal PotDescription As String) As Integer

    ''' <summary>
    ''' A Sub taking the view object and UName.
    ''' </summary>
    Sub TobProcessOrderTypesCreate(ByVal o As VOB_PROCESS_ORDER_TYPES_VO1, ByVal UName As String)
    ''' <summary>
    ''' Removes by an Int32 id.
    ''' </summary>
    Sub TobProcessOrderTypesDelete(ByVal Potid As Int32, ByVal UName As String)
    ''' <summary>
    ''' Same view-object type as the create.
    ''' </summary>
    Sub TobProcessOrderTypesUpdate(ByVal o As VOB_PROCESS_ORDER_TYPES_VO1, ByVal UName As String)

   'TAREA-TA5947
   Function TobStrategiesGetList(ByVal OwnerId As Long, ByVal DepotId As Long, _
                                 ByVal StrId As Long, ByVal StrName As String, ByVal StrDescription As String, _
                                 ByVal StrState As String, ByVal StrDefault As String, ByVal Skip As Long, ByVal Take As Long, _
                                 ByVal SortExpression As String) As List(Of VOB_STRATEGIES_VO1)
   ''' <summary>
   ''' Same seven filters as TobStrategiesGetList, without paging.
   ''' </summary>
   Function TobStrategiesGetListCount(ByVal OwnerId As Long, ByVal DepotId As Long, _
                                      ByVal StrId As Long, ByVal StrName As String, ByVal StrDescription As String, _
                                      ByVal StrState As String, ByVal StrDefault As String) As Integer
   ''' <summary>
   ''' Returns a Long. The strategy-line members below are keyed by a Long strategy id.
   ''' </summary>
   Function TobStrategiesCreate(ByVal o As VOB_STRATEGIES_VO1, ByVal UName As String) As Long
   ''' <summary>
   ''' Removes by an Int32 id.
   ''' </summary>
   Sub TobStrategiesDelete(ByVal StrId As Int32, ByVal UName As String)
   ''' <summary>
   ''' Same view-object type as the create.
   ''' </summary>
   Sub TobStrategiesUpdate(ByVal o As VOB_STRATEGIES_VO1, ByVal UName As String)

   ''' <summary>
   ''' The parameter is spelled SstStretegyId, which matters for named-argument calls.
   ''' </summary>
   Function TobStrategyLinesGetList(ByVal SstStretegyId As Long, _
                                    ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String) As List(Of VOB_STRATEGY_LINES_VO1)
   ''' <summary>
   ''' Takes only the strategy id, matching the list member without paging.
   ''' </summary>
   Function TobStrategyLinesGetListCount(ByVal SstStretegyId As Long) As Integer
   ''' <summary>
   ''' Removes a line by an Int32 id.
   ''' </summary>
   Sub TobStrategyLinesDelete(ByVal SstId As Int32, ByVal UName As String)
   ''' <summary>
   ''' Takes loose fields. SstFrom and SstTo are DateTime?, so either bound can be left as Nothing.
   ''' </summary>
   Sub TobStrategyLinesUpdate(ByVal SstId As Long, ByVal SstStrategyId As Long, ByVal SstLineId As Long, _
                                              ByVal SstFrom As DateTime?, ByVal SstTo As DateTime?, ByVal UName As String)

   'TAREA[TA4556]
   Function TobStrategyLinesGetListTmtStrategies() As List(Of VMT_STRATEGIES_VO1)

   ''' <summary>
   ''' The date bounds are plain Date, so both must be supplied.
   ''' </summary>
   Function TmtInterfacesProcessGetList( _
                                        ByVal InpId As Long, ByVal IntId As long, ByVal IntName As String, _
                                        ByVal InpInputFile As String, ByVal InpDateStart As Date, ByVal InpDateEnd As Date, _
                                        ByVal InpsId As Long, ByVal InpsName As String, _
                                        ByVal InprId As Long, ByVal InprName As String, _
                                        ByVal Skip As Long, ByVal Take As Long, _
                                        ByVal SortExpression As String) As List(Of VMT_INTERFACE_PROCESS_VO1)

   ''' <summary>
   ''' Same filters as TmtInterfacesProcessGetList, without paging.
   ''' </summary>
   Function TmtInterfacesProcessGetListCount( _
                                        ByVal InpId As Long, ByVal IntId As long, ByVal IntName As String, _
                                        ByVal InpInputFile As String, ByVal InpDateStart As Date, ByVal InpDateEnd As Date, _
                                        ByVal InpsId As Long, ByVal InpsName As String, _
                                        ByVal InprId As Long, ByVal InprName As String) As Integer

   ''' <summary>
   ''' Takes no arguments.
   ''' </summary>
   Function TmtInterfacesProcessGetListTmtInterface() As List(Of VMT_INTERFACES_VO1)
   ''' <summary>
   ''' Takes no arguments.
   ''' </summary>
   Function TmtInterfacesProcessGetListTmtInterfacePrcResults() As List(Of VMT_INTERFACE_PRC_RESULTS_VO1)
   ''' <summary>
   ''' Returns an untyped DataTable for an Int32 interface id.
   ''' </summary>
   Function GetInterfacesFields(ByVal p_inp_interface_id As Int32) As DataTable

   ''' <summary>
   ''' Returns one page as a DataTable and writes the total into the ByRef p_count_query, so one
   ''' call yields both. Every argument after p_count_query is Optional. Nothing as a Date default
   ''' is DateTime.MinValue, and p_take defaults to 0.
   ''' </summary>
   Function GetInterfaceProcessVo1(ByVal p_owner_id As long, _
                       ByVal p_depot_id As long, _
                       ByRef p_count_query As long, _
                       Optional ByVal p_int_id As Long = 0, _
                       Optional ByVal p_inp_input_file As String = Nothing, _
                       Optional ByVal p_inp_date_start As Date = Nothing, _
                        Optional ByVal p_inps_id As Long = 0, _
                       Optional ByVal p_inpr_id As Long = 0, _
                       Optional ByVal p_inpf_key As String = Nothing, _
                       Optional ByVal p_inpf_value As String = Nothing, _
                       Optional ByVal p_sort_expression As String = Nothing, _
                       Optional ByVal p_skip As Long = 0, _
                       Optional ByVal p_take As Long = 0 _
                        ) As DataTable

   'Interface logs
   Function TmtInterfaceLogsGetList(ByVal InlIntProcessId As Long, ByVal InlDescription As long, _
                         ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String) As List(Of VMT_INTERFACE_LOGS_VO1)

   ''' <summary>
   ''' InlDescription is a Long here.
   ''' </summary>
   Function TmtInterfaceLogsGetListCount(ByVal InlIntProcessId As Long, ByVal InlDescription As long) As Integer

   ''' <summary>
   ''' Returns ComboItemTextDto entries.
   ''' </summary>
   Function TmtTableNamesGetByCList() As List(Of ComboItemTextDto)
   ''' <summary>
   ''' Keyed by an object name String.
   ''' </summary>
   Function TmtTableNamesGetCListColumns(ByVal ObjectName As String) As List(Of ComboItemTextDto)

   'Replenish locations
   Function TmtGetListReplenishLocations(ByVal Item_Type_Id As Long) As List(Of VIN_REPLENISH_LOCATIONS_VO2)
   ''' <summary>
   ''' The id is Decimal?.
   ''' </summary>
   Sub TmtMaterialMasterDeleteReplenishLocations(ByVal Itu_Id As Decimal?, ByVal UName As String)
   ''' <summary>
   ''' Takes a VIN_REPLENISH_LOCATIONS_VO2.
   ''' </summary>
   Sub TmtMaterialMasterUpdateReplenishLocations(ByVal Entity As VIN_REPLENISH_LOCATIONS_VO2, ByVal UName As String)
   ''' <summary>
   ''' Takes loose fields, with the location as a String and the stock limits as Decimal, and
   ''' returns a Long.
   ''' </summary>
   Function TmtMaterialMasterCreateReplenishLocations(ByVal p_owner_id As long, ByVal p_depot_id As long, ByVal p_location As string, ByVal p_mai_id As long, _
                                ByVal p_stock_min As Decimal, ByVal p_stock_max As Decimal, ByVal UName As String) As Long
   'Item Categories
   Function TmtGetListItemCategories(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of VMT_ITEM_CATEGORIES_VO1)
   ''' <summary>
   ''' Same filters as TmtItemCategoriesGetList declared just above, plus paging arguments.
   ''' </summary>
   Function TmtItemCategoriesGetList(ByVal Id As long, ByVal OwnerId As long, ByVal DepotId As long, ByVal Code as String, ByVal Name As String, ByVal RootName As String, _
                                     ByVal Description As String, ByVal Skip As long, ByVal Take As long, ByVal SortExpression As String) As List(Of VMT_ITEM_CATEGORIES_VO1)
   ''' <summary>
   ''' Same filters without paging.
   ''' </summary>
   Function TmtItemCategoriesGetListCount(ByVal Id As long, ByVal OwnerId As long, ByVal DepotId As long, ByVal Code as String, ByVal Name As String, ByVal RootName As String, _
                                     ByVal Description As String) As Integer
   ''' <summary>
   ''' A Sub taking the view object and UName.
   ''' </summary>
   Sub TmtItemCategoriesCreate(ByVal o As VMT_ITEM_CATEGORIES_VO1, ByVal UName As String)
   ''' <summary>
   ''' Removes by an Int32 id named StrId.
   ''' </summary>
   Sub TmtItemCategoriesDelete(ByVal StrId As Int32, ByVal UName As String)
   ''' <summary>
   ''' Takes the id separately from the view object.
   ''' </summary>
   Sub TmtItemCategoriesUpdate(ByVal ItcId As long, ByVal o As VMT_ITEM_CATEGORIES_VO1, ByVal UName As String)
   ''' <summary>
   ''' Returns VMT_ITEM_CATEGORIES_VO2.
   ''' </summary>
   Function RootGetListType(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of VMT_ITEM_CATEGORIES_VO2)

   ''' <summary>
   ''' The dates are typed Object, so a Date, Nothing or DBNull can be passed. The result is a Long.
   ''' </summary>
   Function sp_fact_inbound_orders(OwnerId as Long, DepotId as Long, ByVal p_username As String, ByVal p_date_start As Object, ByVal p_date_end As Object) as Long
   ''' <summary>
   ''' Same shape as sp_fact_inbound_orders.
   ''' </summary>
   Function sp_fact_outbound_orders(OwnerId as Long, DepotId as Long, ByVal p_username As String, ByVal p_date_start As Object, ByVal p_date_end As Object) as Long

   ''' <summary>
   ''' Writes the total through a ByRef Decimal, unlike the Long count of GetInterfaceProcessVo1.
   ''' </summary>
   Function GetInterfaceProcessFields(ByVal p_inp_id As long, _
                       ByRef p_count_query As decimal, _
                       ByVal p_sort_expression As String, _
                       ByVal p_skip As long, _
                       ByVal p_take As long) As DataTable

   ''' <summary>
   ''' Takes no username, unlike sp_fact_inbound_orders. Returns a page as a DataTable and writes
   ''' the total into the ByRef Long.
   ''' </summary>
   Function sp_fact_inbound_orders_vo1(ByVal OwnerId As Long, ByVal DepotId As Long, _
                                       ByVal p_date_start As Object, ByVal p_date_end As Object,
                                       ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, ByRef p_count_query As Long) As DataTable
   ''' <summary>
   ''' Same shape as sp_fact_inbound_orders_vo1.
   ''' </summary>
   Function sp_fact_outbound_orders_vo1(ByVal OwnerId As Long, ByVal DepotId As Long, _
                                        ByVal p_date_start As Object, ByVal p_date_end As Object, _
                                        ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, ByRef p_count_query As Long) As DataTable
   ''' <summary>
   ''' Takes no arguments.
   ''' </summary>
   Function TobGetListTaskTypes() As List(Of TOB_OUTBOUNDTASK_TYPES)

   'Tarea TA6894
   Sub InterfaceExecuteImportMarginItems(ByVal Uid As Decimal, ByVal UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer)

   'TA6458
   Sub InterfaceRegulatoryImportItems(ByVal Uid As Decimal, ByVal UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer)

   'TA7079
   Function TmtInboundWorksGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Name As String, _
                                      ByVal Description As String, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String) As List(Of TMT_INBOUND_WORKS)

   ''' <summary>
   ''' Same filters as TmtInboundWorksGetList, without paging.
   ''' </summary>
   Function TmtInboundWorksGetListCount(ByVal OwnerId As Long, ByVal DepotId As Long, _
                         ByVal Name As String, ByVal Description As String) As Integer

   ''' <summary>
   ''' Takes the entity type rather than a view object.
   ''' </summary>
   Sub TmtInboundWorksCreate(ByVal o As TMT_INBOUND_WORKS, ByVal UName As String)
   ''' <summary>
   ''' Removes by an Int32 id.
   ''' </summary>
   Sub TmtInboundWorksDelete(ByVal Id As Int32, ByVal UName As String)
   ''' <summary>
   ''' Takes the entity type.
   ''' </summary>
   Sub TmtInboundWorksUpdate(ByVal entity As TMT_INBOUND_WORKS, ByVal UName As String)



   ''' <summary>
   ''' Keyed by item id.
   ''' </summary>
   Function VmtItemInboundWorksGetList(ByVal ItemId As Long) As List(Of VMT_ITEMINBOUND_WORKS_VO2)
   ''' <summary>
   ''' Returns an Integer for the same item id.
   ''' </summary>
   Function VmtItemInboundWorksGetListCount(ByVal ItemId As Long) As Integer
   ''' <summary>
   ''' Returns a single printer for a plant and user.
   ''' </summary>
   Function TmtPrintersGetByUser(PlantId as Long, UName as string) as TMT_PRINTERS
   ''' <summary>
   ''' Adds a Name filter and returns a list.
   ''' </summary>
   Function TmtPrintersGetListByUser(PlantId as Long, UName as string, Name as string) as List(Of TMT_PRINTERS)

    ''' <summary>
    ''' Same Uid, UName and ByRef count shape as the Interface import members.
    ''' </summary>
    Sub sp_itemlocations_import_wizard(ByVal Uid As Decimal, ByVal UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer)
End Interface
