Imports System.ServiceModel
Imports SW_MTCE_OBJECTS
Imports SW_MAINTENANCE.VOB_PROCESS_ORDER_TYPES_VO1
Imports System.ServiceModel.Channels

''' <summary>
''' Exposes the maintenance operations of the IService contract by handing each call to a
''' data-access object for one table or view, usually with no logic of its own. Most operations open
''' a new MaintenanceContext in a Using block, build the DAO or DAOs they need on that context,
''' return the DAO's result and dispose the context, so no database state is kept between calls. The
''' only state held across calls is the pair of label DAO fields, which ConsultarEtiqueta uses with
''' a connection it opens itself. QueryHashTables, CopyObject, TmtRulesDelete and the label and
''' SQL-check methods do real work here: grouping lookup rows, copying properties by reflection,
''' deleting dependants before their rule, and running Oracle commands on the context's raw
''' connection. Some create, update and delete operations call SaveChanges after the DAO, while
''' others leave writing entirely to the DAO.
''' </summary>
Public Class Service
    Implements IService

    ''' <summary>
    ''' Instance field shared by every call that reaches ConsultarEtiqueta on this object. Unlike
    ''' the DAOs built inside the methods, it is constructed with no context, and it is given an
    ''' open connection on each GetList call.
    ''' </summary>
    Private TextoEtiquetaDAO As New TextoEtiquetaDAO
    ''' <summary>
    ''' Companion to TextoEtiquetaDAO with the same lifetime and calling style; ConsultarEtiqueta
    ''' uses it to fill the Codigos of the label it has just loaded, passing that label's IdEtiqueta
    ''' and the same open connection.
    ''' </summary>
    Private CodigoEtiquetaDAO As New CodigoEtiquetaDAO

    ''' <summary>
    ''' Returns in one round trip the lookup data a client needs to cascade from city to plant to
    ''' depot to owner. The four DAOs share one context and each is queried with the filter "A". The
    ''' result is a Hashtable whose keys are "lc", "hi", "ha" and "hp"; all four are always present,
    ''' even when a grouping is empty.
    ''' </summary>
    Function QueryHashTables() As Hashtable Implements IService.QueryHashTables
        Try
            Using dbContext As New MaintenanceContext
                Dim TmtCitiesDao As New TmtCitiesDao(dbContext)
                Dim TmtPlantsDao As New TmtPlantsDao(dbContext)
                Dim TmtDepotsDao As New TmtDepotsDao(dbContext)
                Dim TmtOwnerDepotsDao As New TmtOwnerDepotsDao(dbContext)

                ' "lc" stays a flat list in the order GetListOnPlants returns it; it is the only
                ' entry that is not grouped by an id.
                Dim lc As List(Of TMT_CITIES) = TmtCitiesDao.GetListOnPlants("A")
                ' "hi" maps a city id to its plants. With plants P1 and P2 in city 7 and P3 in
                ' city 9 it becomes hi(7) = {P1, P2} and hi(9) = {P3}. Hashtable compares boxed
                ' keys with Equals, so a client lookup must use the same numeric type as
                ' PLT_CITY_ID, since a boxed Integer 7 does not match a boxed Decimal 7.
                Dim hi As New Hashtable
                For Each item As TMT_PLANTS In TmtPlantsDao.GetList("A")
                    ' Hashtable.Add throws on a duplicate key, so the list is created only the
                    ' first time an id is seen and is reused for every later plant of that city.
                    If Not hi.ContainsKey(item.PLT_CITY_ID) Then
                        hi.Add(item.PLT_CITY_ID, New List(Of TMT_PLANTS))
                    End If
                    ' The Hashtable indexer returns Object, so this Add is a late-bound call on
                    ' the List and needs Option Strict Off. Plants land in each list in the order
                    ' the DAO returns them.
                    hi(item.PLT_CITY_ID).add(item)
                Next
                ' "ha" groups the active depots by DPT_PLANT_ID, built the same way as "hi".
                Dim ha As New Hashtable
                For Each item As TMT_DEPOTS In TmtDepotsDao.GetList("A")
                    If Not ha.ContainsKey(item.DPT_PLANT_ID) Then
                        ha.Add(item.DPT_PLANT_ID, New List(Of TMT_DEPOTS))
                    End If
                    ha(item.DPT_PLANT_ID).add(item)
                Next
                ' "hp" is keyed by ODP_DEPOT_ID but its lists hold owners, not owner-depot rows.
                ' Each row adds its TMT_OWNERS value, so a depot linked to two owners gets a
                ' two-entry list, and a depot linked twice to the same owner lists that owner
                ' twice.
                Dim hp As New Hashtable
                For Each item As TMT_OWNER_DEPOTS In TmtOwnerDepotsDao.GetList("A")
                    If Not hp.ContainsKey(item.ODP_DEPOT_ID) Then
                        hp.Add(item.ODP_DEPOT_ID, New List(Of TMT_OWNERS))
                    End If
                    ' TMT_OWNERS is read while dbContext is still open; once the Using block ends,
                    ' a navigation property that was not already loaded can no longer be fetched
                    ' from the database.
                    hp(item.ODP_DEPOT_ID).add(item.TMT_OWNERS)
                Next
                ' Clients find the four tables by these exact short keys, so renaming one breaks
                ' every caller that reads it.
                Dim tables As New Hashtable
                tables.Add("lc", lc)
                tables.Add("hi", hi)
                tables.Add("ha", ha)
                tables.Add("hp", hp)
                Return tables
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Fixed combo items for columns that store Y or N. The first item pairs a Nothing value with
    ''' "-", so a filter combo can offer a blank choice that sends Nothing back. The return type is
    ''' Object, so callers cast to List(Of ComboItemDto).
    ''' </summary>
    Function QueryStatesEnabled() As Object Implements IService.QueryStatesEnabled
        Dim list As New List(Of ComboItemDto)
        list.Add(New ComboItemDto(Nothing, "-"))
        list.Add(New ComboItemDto("Y", "Activo"))
        list.Add(New ComboItemDto("N", "Inactivo"))
        Return list
    End Function
    ''' <summary>
    ''' Same shape as QueryStatesEnabled but with the codes A and I. Use the list whose codes match
    ''' what the column stores; "A" is also the filter QueryHashTables passes to its DAOs.
    ''' </summary>
    Function QueryStatesActive() As Object Implements IService.QueryStatesActive
        Dim list As New List(Of ComboItemDto)
        list.Add(New ComboItemDto(Nothing, "-"))
        list.Add(New ComboItemDto("A", "Activo"))
        list.Add(New ComboItemDto("I", "Inactivo"))
        Return list
    End Function
    Function QueryPagination() As Object Implements IService.QueryPagination
        Dim list As New List(Of ComboItemDto)
        list.Add(New ComboItemDto(50, "50"))
        list.Add(New ComboItemDto(100, "100"))
        list.Add(New ComboItemDto(Integer.MaxValue, "Todos los registros"))
        Return list
    End Function
    ''' <summary>
    ''' Copies property values from src into dst by matching property names, so it works between
    ''' unrelated types such as an entity and a view object; it returns the same dst instance it was
    ''' given. It is Private, so it is reachable only through IService.CopyObject. Both property
    ''' lists come from GetProperties(), which returns public properties only, and every source
    ''' property is compared with every destination property, giving source count times destination
    ''' count comparisons.
    ''' </summary>
    Private Function CopyObject(src As Object, dst As Object) As Object Implements IService.CopyObject
        Dim objtype = src.GetType()
        Dim newProperties As System.Reflection.PropertyInfo() = objtype.GetProperties()
        Dim objDstType = dst.GetType()
        Dim newDstProperties = objDstType.GetProperties()
        For Each nProperty As System.Reflection.PropertyInfo In newProperties
            ' A source property is skipped when it cannot be read or when its type name contains
            ' "Collection". An ICollection`1 or EntityCollection`1 property is therefore never
            ' copied, but a List`1 property is copied as a reference to the same list. And does
            ' not short-circuit, so both checks run, which is harmless because both only read
            ' metadata.
            If (nProperty.CanRead And Not nProperty.PropertyType.Name.Contains("Collection")) Then
                For Each dstProperty As System.Reflection.PropertyInfo In newDstProperties
                    ' Only a destination property with exactly the same name that has a setter
                    ' receives a value; a read-only destination property keeps its current value.
                    If nProperty.Name = dstProperty.Name AndAlso dstProperty.CanWrite Then
                        ' Each value is copied inside its own Try, and a failure leaves that
                        ' destination property as it was while the copying continues. SetValue
                        ' does not convert numeric types, so a Decimal source into a Long
                        ' destination throws ArgumentException and is skipped, while a Long into a
                        ' Nullable(Of Long) succeeds. An exception from the source getter is
                        ' handled the same way.
                        Try
                            dstProperty.SetValue(dst, nProperty.GetValue(src, Nothing), Nothing)
                        Catch
                        End Try
                    End If
                Next
            End If
        Next

        Return dst
    End Function

#Region "TMT_QUALITY_STATES"
    ''' <summary>
    ''' Returns one page of quality states. Skip, Take and SortExpression go to the DAO unchanged,
    ''' so paging and sorting happen there, and the seven filter values must match those given to
    ''' TmtQualityStatesGetListCount for the page count to agree with the rows.
    ''' </summary>
    Public Function TmtQualityStatesGetList(
            QstOwnerId As Long, QstDepotId As Long, QstName As String, QstQaTypeCode As String, QstCode As String,
            QstEnabled As String, QaStateTypeName As String, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_QUALITY_STATES_VO1) Implements IService.TmtQualityStatesGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtQualityStatesDao = New TmtQualityStatesDao(dbContext)
                Return t.GetList(QstOwnerId, QstDepotId, QstName, QstQaTypeCode, QstCode,
                                 QstEnabled, QaStateTypeName, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            ' A bare Throw rethrows the original exception with its stack trace. The exception
            ' leaves the Using block first, so the context is already disposed when it reaches the
            ' caller; every other bare Throw in this class behaves the same way.
            Throw
        End Try
    End Function


    ''' <summary>
    ''' Counterpart of TmtQualityStatesGetList: it takes the same seven filters without the paging
    ''' and sorting arguments and returns the total number of matching rows as an Integer.
    ''' </summary>
    Public Function TmtQualityStatesGetListCount(
            QstOwnerId As Long, QstDepotId As Long, QstName As String, QstQaTypeCode As String, QstCode As String,
            QstEnabled As String, QaStateTypeName As String) As Integer Implements IService.TmtQualityStatesGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtQualityStatesDao = New TmtQualityStatesDao(dbContext)
                Return t.GetListCount(QstOwnerId, QstDepotId, QstName, QstQaTypeCode, QstCode,
                                 QstEnabled, QaStateTypeName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' No SaveChanges is called here, so the insert is written only if TmtQualityStatesDao.Insert
    ''' writes it; anything the DAO merely stages is dropped when the context is disposed at the end
    ''' of the Using block.
    ''' </summary>
    Public Sub TmtQualityStatesInsert(entity As VMT_QUALITY_STATES_VO1, UName As String) Implements IService.TmtQualityStatesInsert
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtQualityStatesDao = New TmtQualityStatesDao(dbContext)
                t.Insert(entity, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Update shares the Insert signature, and UName reaches the DAO unchanged; as with Insert,
    ''' this method does not call SaveChanges itself.
    ''' </summary>
    Public Sub TmtQualityStatesUpdate(entity As VMT_QUALITY_STATES_VO1, UName As String) Implements IService.TmtQualityStatesUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtQualityStatesDao = New TmtQualityStatesDao(dbContext)
                t.Update(entity, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the QA state types through the DAO's GetListType, with no owner or depot filter, in
    ''' the VMT_QA_STATE_TYPES_VO1 shape rather than as quality states.
    ''' </summary>
    Public Function TmtQualityStatesListStates() As List(Of VMT_QA_STATE_TYPES_VO1) Implements IService.TmtQualityStatesListStates
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtQualityStatesDao = New TmtQualityStatesDao(dbContext)
                Return t.GetListType()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The id arrives as a String and is handed to GetSpecific unchanged, so any conversion to a
    ''' numeric key happens in the DAO.
    ''' </summary>
    Public Function TmtQualityStatesGetSpecific(QstId As String) As VMT_QUALITY_STATES_VO1 Implements IService.TmtQualityStatesGetSpecific
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtQualityStatesDao = New TmtQualityStatesDao(dbContext)
                Return t.GetSpecific(QstId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' This delete takes its id as Decimal, while most other deletes in this class take Integer or
    ''' Long; the value is passed as it arrives.
    ''' </summary>
    Public Sub TmtQualityStatesDelete(QSTID As Decimal, UName As String) Implements IService.TmtQualityStatesDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtQualityStatesDao = New TmtQualityStatesDao(dbContext)
                t.Delete(QSTID, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "TMT_EXPN_MARGIN_ITEMS"
    ''' <summary>
    ''' Returns one page of margin items. EmitMarginValue is a Long filter and, like the other
    ''' filters, goes to the DAO in the same order as the parameters, followed by the paging and
    ''' sort arguments.
    ''' </summary>
    Public Function TmtExpnMarginItemsGetList(EmitOwnerId As Long, EmitDepotId As Long, EmitItemId As Long,
                                              MaiSku As String, MaiDescription As String, EmitMarginValue As Long,
                                              Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_EXPN_MARGIN_ITEMS_VO1) Implements IService.TmtExpnMarginItemsGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtExpnMarginItemDao = New TmtExpnMarginItemDao(dbContext)
                Return t.GetList(EmitOwnerId, EmitDepotId, EmitItemId, MaiSku, MaiDescription, EmitMarginValue,
                                 Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of TmtExpnMarginItemsGetList with the same six filters; both calls need
    ''' identical filter values for the total to describe the pages.
    ''' </summary>
    Public Function TmtExpnMarginItemsGetListCount(EmitOwnerId As Long, EmitDepotId As Long, EmitItemId As Long,
                                              MaiSku As String, MaiDescription As String, EmitMarginValue As Long) As Integer Implements IService.TmtExpnMarginItemsGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtExpnMarginItemDao = New TmtExpnMarginItemDao(dbContext)
                Return t.GetListCount(EmitOwnerId, EmitDepotId, EmitItemId, MaiSku, MaiDescription, EmitMarginValue)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The service name says Insert but the DAO method called is Create; no SaveChanges follows, so
    ''' writing depends on Create.
    ''' </summary>
    Public Sub TmtExpnMarginItemInsert(entity As VMT_EXPN_MARGIN_ITEMS_VO1, UName As String) Implements IService.TmtExpnMarginItemInsert
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtExpnMarginItemDao = New TmtExpnMarginItemDao(dbContext)
                t.Create(entity, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes by an Integer id and passes UName along with it.
    ''' </summary>
    Public Sub TmtExpnMarginItemDelete(EMITID As Integer, UName As String) Implements IService.TmtExpnMarginItemDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtExpnMarginItemDao = New TmtExpnMarginItemDao(dbContext)
                t.Delete(EMITID, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Update takes the same view object as TmtExpnMarginItemInsert; no SaveChanges is called here.
    ''' </summary>
    Public Sub TmtExpnMarginItemUpdate(entity As VMT_EXPN_MARGIN_ITEMS_VO1, UName As String) Implements IService.TmtExpnMarginItemUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtExpnMarginItemDao = New TmtExpnMarginItemDao(dbContext)
                t.Update(entity, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Implements names the interface through the SW_MAINTENANCE namespace, which is the same
    ''' IService used elsewhere. The id is a String passed to GetSpecific unchanged.
    ''' </summary>
    Public Function TmtExpnMarginItemGetSpecific(EmitId As String) As VMT_EXPN_MARGIN_ITEMS_VO1 Implements SW_MAINTENANCE.IService.TmtExpnMarginItemGetSpecific
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtExpnMarginItemDao = New TmtExpnMarginItemDao(dbContext)
                Return t.GetSpecific(EmitId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "TMT_EXPN_MARGIN_CUST_ITEMS"

    ''' <summary>
    ''' Returns one page of per-customer margin items, filtered by owner, depot, customer (by id,
    ''' CstUid and CstName), item (by id, SKU and description) and margin value, with paging and
    ''' sorting left to TmtExpnMarginCstItemsDao.
    ''' </summary>
    Public Function TmtExpnMarginCstItemsGetList(EmciOwnerId As Long, EmciDepotId As Long, EmciCustomerId As Long,
                                                CstUid As String, CstName As String, EmciItemId As Long,
                                                 MaiSku As String, MaiDescription As String, EmciMarginValue As Long,
                                                 Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_EXPN_MARGIN_CST_ITM_VO1) Implements IService.TmtExpnMarginCstItemsGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtExpnMarginCstItemsDao = New TmtExpnMarginCstItemsDao(dbContext)
                Return t.GetList(EmciOwnerId, EmciDepotId, EmciCustomerId, CstUid, CstName, EmciItemId,
                                 MaiSku, MaiDescription, EmciMarginValue, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of TmtExpnMarginCstItemsGetList with the same nine filters and no paging or
    ''' sorting.
    ''' </summary>
    Public Function TmtExpnMarginCstItemsGetListCount(EmciOwnerId As Long, EmciDepotId As Long, EmciCustomerId As Long,
                                                CstUid As String, CstName As String, EmciItemId As Long,
                                                 MaiSku As String, MaiDescription As String, EmciMarginValue As Long) As Integer Implements IService.TmtExpnMarginCstItemsGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtExpnMarginCstItemsDao = New TmtExpnMarginCstItemsDao(dbContext)
                Return t.GetListCount(EmciOwnerId, EmciDepotId, EmciCustomerId, CstUid, CstName, EmciItemId,
                                 MaiSku, MaiDescription, EmciMarginValue)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Creates a per-customer margin item through the DAO's Create; UName goes along unchanged and
    ''' no SaveChanges is called here.
    ''' </summary>
    Public Sub TmtExpnMarginCstItemsCreate(entity As VMT_EXPN_MARGIN_CST_ITM_VO1, UName As String) Implements IService.TmtExpnMarginCstItemsCreate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtExpnMarginCstItemsDao = New TmtExpnMarginCstItemsDao(dbContext)
                t.Create(entity, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a per-customer margin item by an Integer id.
    ''' </summary>
    Public Sub TmtExpnMarginCstItemsDelete(EmciId As Integer, UName As String) Implements IService.TmtExpnMarginCstItemsDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtExpnMarginCstItemsDao = New TmtExpnMarginCstItemsDao(dbContext)
                t.Delete(EmciId, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Updates a per-customer margin item from the full view object.
    ''' </summary>
    Public Sub TmtExpnMarginCstItemsUpdate(entity As VMT_EXPN_MARGIN_CST_ITM_VO1, UName As String) Implements IService.TmtExpnMarginCstItemsUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtExpnMarginCstItemsDao = New TmtExpnMarginCstItemsDao(dbContext)
                t.Update(entity, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Looks up one per-customer margin item by an id that arrives as a String.
    ''' </summary>
    Public Function TmtExpnMarginCstItemsGetSpecific(EmciId As String) As VMT_EXPN_MARGIN_CST_ITM_VO1 Implements SW_MAINTENANCE.IService.TmtExpnMarginCstItemsGetSpecific
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtExpnMarginCstItemsDao = New TmtExpnMarginCstItemsDao(dbContext)
                Return t.GetSpecific(EmciId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TMT_EXPN_MARGIN_ITEM_TYPES"
    ''' <summary>
    ''' Returns one page of margin rules per item type for an owner and depot. ItemType and
    ''' MarginValue are Long filters passed in the same order as declared.
    ''' </summary>
    Public Function TmtExpnMarginItemTypesGetList(OwnerId As Long, DepotId As Long, ItemType As Long, MarginValue As Long,
                                                 Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_EXPN_MARGIN_ITEM_TYPES_VO1) Implements IService.TmtExpnMarginItemTypesGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtExpnMarginItemTypesDao = New TmtExpnMarginItemTypesDao(dbContext)
                Return t.GetList(OwnerId, DepotId, ItemType, MarginValue, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Total for TmtExpnMarginItemTypesGetList with the same four filters.
    ''' </summary>
    Public Function TmtExpnMarginItemTypesGetListCount(OwnerId As Long, DepotId As Long, ItemType As Long, MarginValue As Long) As Integer Implements IService.TmtExpnMarginItemTypesGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtExpnMarginItemTypesDao = New TmtExpnMarginItemTypesDao(dbContext)
                Return t.GetListCount(OwnerId, DepotId, ItemType, MarginValue)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Creates a margin-per-item-type record through the DAO's Create.
    ''' </summary>
    Public Sub TmtExpnMarginItemTypesCreate(entity As VMT_EXPN_MARGIN_ITEM_TYPES_VO1, UName As String) Implements IService.TmtExpnMarginItemTypesCreate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtExpnMarginItemTypesDao = New TmtExpnMarginItemTypesDao(dbContext)
                t.Create(entity, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a margin-per-item-type record by an Integer id.
    ''' </summary>
    Public Sub TmtExpnMarginItemTypesDelete(Id As Integer, UName As String) Implements IService.TmtExpnMarginItemTypesDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtExpnMarginItemTypesDao = New TmtExpnMarginItemTypesDao(dbContext)
                t.Delete(Id, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Updates a margin-per-item-type record from the view object.
    ''' </summary>
    Public Sub TmtExpnMarginItemTypesUpdate(entity As VMT_EXPN_MARGIN_ITEM_TYPES_VO1, UName As String) Implements IService.TmtExpnMarginItemTypesUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtExpnMarginItemTypesDao = New TmtExpnMarginItemTypesDao(dbContext)
                t.Update(entity, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the item types for the owner and depot as VMT_ITEM_TYPES_VO1, the type also returned
    ''' by TmtItemTypesGetCmbList, but here they come from TmtExpnMarginItemTypesDao, which also
    ''' takes the depot.
    ''' </summary>
    Public Function TmtExpnMarginItemTypesGetCmbList(Onwer_Id As Long, Depot_Id As Long) As List(Of VMT_ITEM_TYPES_VO1) Implements IService.TmtExpnMarginItemTypesGetCmbList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtExpnMarginItemTypesDao = New TmtExpnMarginItemTypesDao(dbContext)
                Return t.GetCmbList(Onwer_Id, Depot_Id)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "TMT_EXPN_MARGIN_CUS_VO1"
    ''' <summary>
    ''' Inserts a customer margin record through TmtMarginCustomerDao.Insert; no SaveChanges is
    ''' called in this method.
    ''' </summary>
    Public Sub EmcsMarginCustomerInsert(entity As VMT_EXPN_MARGIN_CUSTOMER_VO1, UName As String) Implements IService.EmcsMarginCustomerInsert
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMarginCustomerDao = New TmtMarginCustomerDao(dbContext)
                t.Insert(entity, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Updates a customer margin record from the view object.
    ''' </summary>
    Public Sub EmcsMarginCustomerUpdate(entity As VMT_EXPN_MARGIN_CUSTOMER_VO1, UName As String) Implements IService.EmcsMarginCustomerUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMarginCustomerDao = New TmtMarginCustomerDao(dbContext)
                t.Update(entity, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a customer margin record by a Long id.
    ''' </summary>
    Public Sub EmcsMarginCustomerDelete(EMCS_ID As Long, UName As String) Implements IService.EmcsMarginCustomerDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMarginCustomerDao = New TmtMarginCustomerDao(dbContext)
                t.Delete(EMCS_ID, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns one page of customer margin records. EmcsMarginValue is a String here, while the
    ''' margin value filters of the item regions are Long.
    ''' </summary>
    Public Function EmcsMarginCustomerGetList(EmcsOwnerId As Long, EmcsDepotId As Long, EmcsMarginValue As String, EmcsCustomerId As Long, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_EXPN_MARGIN_CUSTOMER_VO1) Implements IService.EmcsMarginCustomerGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMarginCustomerDao = New TmtMarginCustomerDao(dbContext)
                Return t.GetList(EmcsOwnerId, EmcsDepotId, EmcsMarginValue, EmcsCustomerId,
                                 Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of EmcsMarginCustomerGetList with the same four filters, EmcsMarginValue again
    ''' as a String.
    ''' </summary>
    Public Function EmcsMarginCustomerGetListCount(EmcsOwnerId As Long, EmcsDepotId As Long, EmcsMarginValue As String, EmcsCustomerId As Long) As Integer Implements IService.EmcsMarginCustomerGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMarginCustomerDao = New TmtMarginCustomerDao(dbContext)
                Return t.GetListCount(EmcsOwnerId, EmcsDepotId, EmcsMarginValue, EmcsCustomerId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns one customer margin record by a Long id, unlike the String ids of the other
    ''' GetSpecific methods.
    ''' </summary>
    Public Function EmcsMarginCustomerGetSpecific(EmcsId As Long) As VMT_EXPN_MARGIN_CUSTOMER_VO1 Implements SW_MAINTENANCE.IService.EmcsMarginCustomerGetSpecific
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMarginCustomerDao = New TmtMarginCustomerDao(dbContext)
                Return t.GetSpecific(EmcsId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "View_Master_TMT_ITEM_FIELD_LISTS"
    ''' <summary>
    ''' Returns one page of item field definitions, filtered by owner, item type, list, mandatory
    ''' flag, default value and three description texts, with paging and sorting done in
    ''' TmtItemFieldsDao.
    ''' </summary>
    Public Function TmtItemFieldsGetList(IflOwnerId As Long, IflItemTypeId As Long, IflListId As Long, IflMandatory As String,
                                         IflDefaultValue As Long, IttDescription As String,
                                         IlsName As String, IlvDescription As String,
                                         Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_ITEM_FIELDS_VO1) Implements IService.TmtItemFieldsGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtItemFieldsDao = New TmtItemFieldsDao(dbContext)
                Return t.GetList(IflOwnerId, IflItemTypeId, IflListId, IflMandatory, IflDefaultValue, IttDescription,
                                 IlsName, IlvDescription,
                                 Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of TmtItemFieldsGetList with the same eight filters.
    ''' </summary>
    Public Function TmtItemFieldsGetListCount(IflOwnerId As Long, IflItemTypeId As Long, IflListId As Long,
                                                 IflMandatory As String, IflDefaultValue As Long, IttDescription As String,
                                                 IlsName As String, IlvDescription As String) As Integer Implements IService.TmtItemFieldsGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtItemFieldsDao = New TmtItemFieldsDao(dbContext)
                Return t.GetListCount(IflOwnerId, IflItemTypeId, IflListId, IflMandatory, IflDefaultValue, IttDescription,
                                      IlsName, IlvDescription)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Creates an item field definition. This region has create, delete and lookup operations but
    ''' no update operation.
    ''' </summary>
    Public Sub TmtItemFieldsCreate(o As VMT_ITEM_FIELDS_VO1, UName As String) Implements IService.TmtItemFieldsCreate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtItemFieldsDao = New TmtItemFieldsDao(dbContext)
                t.Create(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes an item field definition by an Integer id.
    ''' </summary>
    Public Sub TmtItemFieldsDelete(IFLID As Integer, UName As String) Implements IService.TmtItemFieldsDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtItemFieldsDao = New TmtItemFieldsDao(dbContext)
                t.Delete(IFLID, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns one item field definition by an id that arrives as a String.
    ''' </summary>
    Public Function TmtItemFieldsGetSpecific(IflId As String) As VMT_ITEM_FIELDS_VO1 Implements SW_MAINTENANCE.IService.TmtItemFieldsGetSpecific
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtItemFieldsDao = New TmtItemFieldsDao(dbContext)
                Return t.GetSpecific(IflId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TMT_ITEM_TYPES"
    ''' <summary>
    ''' Returns every item type the DAO's GetList yields; this method applies no owner filter of its
    ''' own.
    ''' </summary>
    Public Function TmtItemTypesGetList() As List(Of VMT_ITEM_TYPES_VO1) Implements IService.TmtItemTypesGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtItemTypesDao = New TmtItemTypesDao(dbContext)
                Return t.GetList()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns item types for one owner through the DAO's GetCmbList.
    ''' </summary>
    Public Function TmtItemTypesGetCmbList(OwnerId As Long) As List(Of VMT_ITEM_TYPES_VO1) Implements IService.TmtItemTypesGetCmbList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtItemTypesDao = New TmtItemTypesDao(dbContext)
                Return t.GetCmbList(OwnerId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TMT_ITEM_LISTS"
    ''' <summary>
    ''' Returns the item lists the DAO's GetList yields, with no owner filter applied here.
    ''' </summary>
    Public Function TmtItemListsGetList() As List(Of VMT_ITEM_LISTS_VO1) Implements IService.TmtItemListsGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtItemListsDao = New TmtItemListsDao(dbContext)
                Return t.GetList()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Returns the item lists of one owner through GetCmbList.
    ''' </summary>
    Function TmtItemListsGetCmbList(OwnerId As Long) As List(Of VMT_ITEM_LISTS_VO1) Implements IService.TmtItemListsGetCmbList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtItemListsDao = New TmtItemListsDao(dbContext)
                Return t.GetCmbList(OwnerId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TMT_EANS"
    ''' <summary>
    ''' Returns the EAN rows from TmtEansDao.GetList with no filter argument.
    ''' </summary>
    Public Function TmtEansGetList() As List(Of VMT_EANS_VO1) Implements IService.TmtEansGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtEansDao = New TmtEansDao(dbContext)
                Return t.GetList()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the EAN rows from TmtEansDao.GetCmbList, also with no filter argument.
    ''' </summary>
    Public Function TmtEansGetCmbList() As List(Of VMT_EANS_VO1) Implements IService.TmtEansGetCmbList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtEansDao = New TmtEansDao(dbContext)
                Return t.GetCmbList()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TMT_EAN_STRUCTURE_OBJECTS"
    ''' <summary>
    ''' Returns the EAN structure objects from the DAO's GetList, with no arguments.
    ''' </summary>
    Public Function TmtEanStructureObjectsGetList() As List(Of VMT_EAN_STRUCTURE_OBJECTS_VO1) Implements IService.TmtEanStructureObjectsGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtEanStructureObjectsDao = New TmtEanStructureObjectsDao(dbContext)
                Return t.GetList()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the EAN structure objects from the DAO's GetCmbList, with no arguments.
    ''' </summary>
    Public Function TmtEanStructureObjectsGetCmbList() As List(Of VMT_EAN_STRUCTURE_OBJECTS_VO1) Implements IService.TmtEanStructureObjectsGetCmbList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtEanStructureObjectsDao = New TmtEanStructureObjectsDao(dbContext)
                Return t.GetCmbList()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TMT_ITEM_LISTS_VALUES"
    ''' <summary>
    ''' Returns the item list values from the DAO's GetList, with no filter.
    ''' </summary>
    Public Function TmtItemListValuesGetList() As List(Of VMT_ITEMLIST_VALUES_VO1) Implements IService.TmtItemListValuesGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtItemListValuesDao = New TmtItemListValuesDao(dbContext)
                Return t.GetList()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Filters list values by owner and list; both ids are Integer here, while owner ids elsewhere
    ''' in this class are Long.
    ''' </summary>
    Public Function TmtItemListValuesGetCmbList(OwnerId As Integer, ListId As Integer) As List(Of VMT_ITEMLIST_VALUES_VO1) Implements IService.TmtItemListValuesGetCmbList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtItemListValuesDao = New TmtItemListValuesDao(dbContext)
                Return t.GetCmbList(OwnerId, ListId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "TMT_MATERIAL_MASTER"
    ''' <summary>
    ''' Inserts a material master item from VMT_ITEMS_VO1; no SaveChanges is called here, so writing
    ''' depends on TmtMaterialsMasterDao.Insert.
    ''' </summary>
    Public Sub TmtMaterialMasterInsert(entity As VMT_ITEMS_VO1, UName As String) Implements IService.TmtMaterialMasterInsert
        Try
            Using dbContext As New MaintenanceContext
                Dim tmtMaterialsMasterDao As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                tmtMaterialsMasterDao.Insert(entity, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Updates a material master item from the same view object used for insert.
    ''' </summary>
    Public Sub TmtMaterialMasterUpdate(entity As VMT_ITEMS_VO1, UName As String) Implements IService.TmtMaterialMasterUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim tmtMaterialsMasterDao As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                tmtMaterialsMasterDao.Update(entity, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a material master item by its Long id.
    ''' </summary>
    Public Sub TmtMaterialMasterDelete(MAI_ID As Long, UName As String) Implements IService.TmtMaterialMasterDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim tmtMaterialsMasterDao As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                tmtMaterialsMasterDao.Delete(MAI_ID, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns one page of material master items. Unlike most list methods here, the paging and
    ''' sort arguments come right after OwnerId, both in this signature and in the DAO call; the
    ''' type filter is named IdType.
    ''' </summary>
    Function TmtMaterialMasterGetList(OwnerId As Long, Skip As Long, Take As Long, SortExpression As String, Sku As String, Sku2 As String, IdType As Long, Description As String, State As String, Clasification As String, EanCode As String) As List(Of VMT_ITEMS_VO1) Implements IService.TmtMaterialMasterGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim tmtMaterialsMasterDao As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return tmtMaterialsMasterDao.GetList(OwnerId, Skip, Take, SortExpression, Sku, Sku2, IdType, Description, State, Clasification, EanCode)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Returns one item for an owner and item id through the DAO's GetSpific; both ids are
    ''' required.
    ''' </summary>
    Function TmtMaterialMasterGetSpific(OwnerId As Long, Id As Long) As VMT_ITEMS_VO1 Implements IService.TmtMaterialMasterGetSpific
        Try
            Using dbContext As New MaintenanceContext
                Dim tmtMaterialsMasterDao As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return tmtMaterialsMasterDao.GetSpific(OwnerId, Id)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count for the material master grid. The slot that TmtMaterialMasterGetList calls IdType is
    ''' named ItemId here; the rest of the filters match in order.
    ''' </summary>
    Function TmtMaterialMasterGetListCount(OwnerId As Long, Sku As String, Sku2 As String, ItemId As Long, Description As String, State As String, Clasification As String, EanCode As String) As Integer Implements IService.TmtMaterialMasterGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim tmtMaterialsMasterDao As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return tmtMaterialsMasterDao.GetListCount(OwnerId, Sku, Sku2, ItemId, Description, State, Clasification, EanCode)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the item types available to an owner, taken from TmtMaterialsMasterDao rather than
    ''' TmtItemTypesDao.
    ''' </summary>
    Function TmtMaterialMasterGetListItemType(OwnerId As Long) As List(Of VMT_ITEM_TYPES_VO1) Implements IService.TmtMaterialMasterGetListItemType
        Try
            Using dbContext As New MaintenanceContext
                Dim tmtMaterialsMasterDao As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return tmtMaterialsMasterDao.GetListItemType(OwnerId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TMT_EAN_STRUCTURE"
    ''' <summary>
    ''' Returns one page of EAN structures, filtered by owner, depot, EAN id and description, EAN
    ''' length and structure description.
    ''' </summary>
    Public Function TmtEanStructureGetList(EstrOwnerId As Long, EstrDepotId As Long, EstrEanId As Long,
                                                 EanDescription As String, EstrEanLength As Long,
                                                 EstrDescription As String,
                                                 Skip As Long, Take As Long,
                                                 SortExpression As String) As List(Of VMT_EAN_STRUCTURE_VO1) Implements IService.TmtEanStructureGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtEanStructureDao = New TmtEanStructureDao(dbContext)
                Return t.GetList(EstrOwnerId, EstrDepotId, EstrEanId, EanDescription, EstrEanLength, EstrDescription,
                                 Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of TmtEanStructureGetList with the same six filters.
    ''' </summary>
    Public Function TmtEanStructureGetListCount(EstrOwnerId As Long, EstrDepotId As Long, EstrEanId As Long,
                                                 EanDescription As String, EstrEanLength As Long,
                                                 EstrDescription As String) As Integer Implements IService.TmtEanStructureGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtEanStructureDao = New TmtEanStructureDao(dbContext)
                Return t.GetListCount(EstrOwnerId, EstrDepotId, EstrEanId, EanDescription, EstrEanLength, EstrDescription)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the Long that the DAO's Create returns, so a caller can use it right after the
    ''' insert, for instance before adding structure lines.
    ''' </summary>
    Public Function TmtEanStructureInsert(o As VMT_EAN_STRUCTURE_VO1, UName As String) As Long Implements IService.TmtEanStructureInsert
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtEanStructureDao = New TmtEanStructureDao(dbContext)
                Return t.Create(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Deletes an EAN structure by an Integer id.
    ''' </summary>
    Public Sub TmtEanStructureDelete(ESTRID As Integer, UName As String) Implements IService.TmtEanStructureDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtEanStructureDao = New TmtEanStructureDao(dbContext)
                t.Delete(ESTRID, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Updates an EAN structure from the view object.
    ''' </summary>
    Public Sub TmtEanStructureUpdate(o As VMT_EAN_STRUCTURE_VO1, UName As String) Implements IService.TmtEanStructureUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtEanStructureDao = New TmtEanStructureDao(dbContext)
                t.Update(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "TMT_EAN_STRUCTURE_LINES"
    ''' <summary>
    ''' Returns every line of one EAN structure; no paging is applied here.
    ''' </summary>
    Public Function TmtEanStructureLinesGetList(STRLSTRUCTUREID As Long) As List(Of VMT_EAN_STRUCTURE_LINES_VO1) Implements IService.TmtEanStructureLinesGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtEanStructureLinesDao = New TmtEanStructureLinesDao(dbContext)
                Return t.GetList(STRLSTRUCTUREID)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Creates an EAN structure line through the DAO's Create.
    ''' </summary>
    Public Sub TmtEanStructureLinesInsert(o As VMT_EAN_STRUCTURE_LINES_VO1, UName As String) Implements IService.TmtEanStructureLinesInsert
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtEanStructureLinesDao = New TmtEanStructureLinesDao(dbContext)
                t.Create(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes an EAN structure line by an Integer id.
    ''' </summary>
    Public Sub TmtEanStructureLinesDelete(STRLID As Integer, UName As String) Implements IService.TmtEanStructureLinesDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtEanStructureLinesDao = New TmtEanStructureLinesDao(dbContext)
                t.Delete(STRLID, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Updates an EAN structure line from the view object.
    ''' </summary>
    Public Sub TmtEanStructureLinesUpdate(o As VMT_EAN_STRUCTURE_LINES_VO1, UName As String) Implements IService.TmtEanStructureLinesUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtEanStructureLinesDao = New TmtEanStructureLinesDao(dbContext)
                t.Update(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "QueryResultSet"
    ''' <summary>
    ''' Returns a Hashtable built by TmtMaterialsMasterDao.GetInventoryItemsQueryString from the
    ''' owner, depot, sort order, paging values and item id; its keys and contents are defined by
    ''' that DAO.
    ''' </summary>
    Function TmtGetInventoryItemsQueryString(OwnerId As Long, DepotId As Long, SortOrder As String, _
                                             Skip As Long, Take As Long, Mai_Id As Decimal) As Hashtable Implements IService.TmtGetInventoryItemsQueryString
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return t.GetInventoryItemsQueryString(OwnerId, DepotId, SortOrder, Skip, Take, Mai_Id)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Hands the Query string unchanged to the DAO and returns the rows as a DataTable, so the
    ''' columns depend on the query text rather than on a fixed type.
    ''' </summary>
    Function TmtGetInventoryItemsQueryResultSet(Query As String) As DataTable Implements IService.TmtGetInventoryItemsQueryResultSet
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return t.GetInventoryItemsQueryResultSet(Query)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "INVENTORY ITEMS DETAIL"
    ''' <summary>
    ''' Returns the material types for one owner from TmtMaterialsMasterDao.
    ''' </summary>
    Function TmtGetListMaterialType(OwnerId As Long) As List(Of VMT_ITEM_TYPES_VO1) Implements IService.TmtGetListMaterialType
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return t.GetListMaterialType(OwnerId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function


    ' ''GET LIST UNIT MEASSURE
    Function TmtGetListUoms(OwnerId As Long) As List(Of VIN_UOMS_VO1) Implements IService.TmtGetListUoms
        ' Units of measure are read per owner and returned as VIN_UOMS_VO1.
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return t.GetListUoms(OwnerId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function


    'GET LIST QUALITY STATE
    Function TmtGetListQualityStates(OwnerId As Long) As List(Of VMT_QUALITY_STATES_VO1) Implements IService.TmtGetListQualityStates
        ' Quality states are taken from TmtMaterialsMasterDao per owner, not from
        ' TmtQualityStatesDao, which TmtQualityStatesGetList uses.
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return t.GetListQualityStates(OwnerId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    'GET LIST TMT_ITEM_EANS
    Function TmtGetListItemEans(Mai_Id As Decimal?) As List(Of VMT_ITEM_EANS_VO1) Implements IService.TmtGetListItemEans
        ' Mai_Id is nullable and is passed to the DAO as it arrives, including Nothing.
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return t.GetListItemEans(Mai_Id)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    'GET LIST TmtGetListItemFields
    Function TmtGetListItemFields(Mai_Id As Long) As List(Of VMT_ITEMFIELDS_DETAIL_VO1) Implements IService.TmtGetListItemFields
        ' Returns the field values of one item by its Long id, in the VMT_ITEMFIELDS_DETAIL_VO1
        ' shape.
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return t.GetListItemFields(Mai_Id)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    'GET LIST TmtGetListItemUoms
    Function TmtGetListItemUoms(Item_Id As Long) As List(Of VMT_ITEM_UOMS_VO1) Implements IService.TmtGetListItemUoms
        ' Returns the units of measure attached to one item.
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return t.GetListItemUoms(Item_Id)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    'GET LIST TmtGetListItemKardex
    Function TmtGetListItemKardex(Item_Id As Long) As List(Of VIN_ITEM_KARDEX_VO1) Implements IService.TmtGetListItemKardex
        ' Returns the kardex rows of one item as VIN_ITEM_KARDEX_VO1.
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return t.GetListItemKardex(Item_Id)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    'GET LIST TmtGetListItemAudit
    Function TmtGetListItemAudit(Item_Id As Long) As List(Of VMT_ITEM_AUDIT_VO1) Implements IService.TmtGetListItemAudit
        ' Returns the audit rows of one item as VMT_ITEM_AUDIT_VO1.
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return t.GetListItemAudit(Item_Id)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "ItemCode"
    ''' <summary>
    ''' Adds a code value to an item and returns the Long that InsertCode returns; both ids are
    ''' nullable Decimals passed through unchanged.
    ''' </summary>
    Function TmtMaterialMasterInsertCode(Mai_Id As Decimal?, Code_Id As Decimal?, Code_Value As String, UName As String) As Long Implements IService.TmtMaterialMasterInsertCode
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return t.InsertCode(Mai_Id, Code_Id, Code_Value, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Removes an item code by its nullable Decimal id.
    ''' </summary>
    Sub TmtMaterialMasterDeleteCode(Code_Id As Decimal?, UName As String) Implements IService.TmtMaterialMasterDeleteCode
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                t.DeleteCode(Code_Id, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "UnitMeasure"
    ''' <summary>
    ''' Adds a unit of measure to an item through the DAO's InserUnitMeassure and returns the Long
    ''' that method returns.
    ''' </summary>
    Function TmtMaterialMasterInsertUoms(Entity As VMT_ITEM_UOMS_VO1, UName As String) As Long Implements IService.TmtMaterialMasterInsertUoms
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return t.InserUnitMeassure(Entity, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Removes an item unit of measure; the nullable Decimal Itu_Id goes to DeleteUnitMeassure
    ''' unchanged.
    ''' </summary>
    Sub TmtMaterialMasterDeleteUoms(Itu_Id As Decimal?, UName As String) Implements IService.TmtMaterialMasterDeleteUoms
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                t.DeleteUnitMeassure(Itu_Id, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Updates an item unit of measure through UpdateUniteMeassure.
    ''' </summary>
    Sub TmtMaterialMasterUpdateUniteMeassure(Entity As VMT_ITEM_UOMS_VO1, UName As String) Implements IService.TmtMaterialMasterUpdateUniteMeassure
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                t.UpdateUniteMeassure(Entity, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the units of measure for one item id, in the same VIN_UOMS_VO1 shape as the
    ''' per-owner list of TmtGetListUoms.
    ''' </summary>
    Function TmtGetSpecificListUoms(Mai_Id As Long) As List(Of VIN_UOMS_VO1) Implements IService.TmtGetSpecificListUoms
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return t.GetSpecificListUoms(Mai_Id)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "INtegrador"
    ''' <summary>
    ''' Returns InterfaceItemsDao.GetUID. The import and log operations below go through the same
    ''' DAO and take a Uid, which is how a caller can tie an import to its log.
    ''' </summary>
    Function TmtInterfaceItemsGetSecuence() As Long Implements IService.TmtInterfaceItemsGetSecuence
        Try
            Using dbContext As New MaintenanceContext
                Dim t As InterfaceItemsDao = New InterfaceItemsDao(dbContext)
                Return t.GetUID
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ReadRows and InsertedRows are ByRef and nullable here, so the counts written by the DAO come
    ''' back to the caller; the sibling import operations use non-nullable Integers for the same
    ''' pair.
    ''' </summary>
    Sub InterfaceExecuteImportItems(Uid As Decimal, UName As String, ByRef InsertedRows As Integer?, ByRef ReadRows As Integer?) Implements IService.InterfaceExecuteImportItems
        Try
            Using dbContext As New MaintenanceContext
                Dim it As InterfaceItemsDao = New InterfaceItemsDao(dbContext)
                it.ExecuteImportItems(Uid, UName, InsertedRows, ReadRows)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Returns the loader log rows the DAO finds for a Uid and user name, in the VMT_LOADER_LOG_VO1
    ''' shape.
    ''' </summary>
    Function InterfaceGetLogImportItems(Uid As Decimal, UName As String) As List(Of VMT_LOADER_LOG_VO1) Implements IService.InterfaceGetLogImportItems
        Try
            Using dbContext As New MaintenanceContext
                Dim t As InterfaceItemsDao = New InterfaceItemsDao(dbContext)
                Return t.GetLogImportItems(Uid, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Runs the EAN import for a Uid through the DAO's ExecuteImporItemEans; the two row counts are
    ''' ByRef, so the DAO's values reach the caller.
    ''' </summary>
    Sub InterfaceExecuteImporItemEans(Uid As Decimal, UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer) Implements IService.InterfaceExecuteImporItemEans
        Try
            Using dbContext As New MaintenanceContext
                Dim it As InterfaceItemsDao = New InterfaceItemsDao(dbContext)
                it.ExecuteImporItemEans(Uid, UName, InsertedRows, ReadRows)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs the unit-of-measure import for a Uid; InsertedRows and ReadRows are returned ByRef in
    ''' the same way.
    ''' </summary>
    Sub InterfaceExecuteImporItemUoms(Uid As Decimal, UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer) Implements IService.InterfaceExecuteImporItemUoms
        Try
            Using dbContext As New MaintenanceContext
                Dim it As InterfaceItemsDao = New InterfaceItemsDao(dbContext)
                it.ExecuteImporItemUoms(Uid, UName, InsertedRows, ReadRows)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Runs the IB item import for a Uid; the row counts come back ByRef.
    ''' </summary>
    Sub InterfaceExecuteImportItemIB(Uid As Decimal, UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer) Implements IService.InterfaceExecuteImportItemIB
        Try
            Using dbContext As New MaintenanceContext
                Dim it As InterfaceItemsDao = New InterfaceItemsDao(dbContext)
                it.ExecuteImportItemIB(Uid, UName, InsertedRows, ReadRows)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
#Region "TMT_RATING_TYPES"
    ''' <summary>
    ''' Returns one page of rating types. RtypId comes first and is a filter like the others.
    ''' </summary>
    Public Function TmtRatingTypesGetList(RtypId As Long, RtypOwnerId As Long, RtypDepotId As Long, RtypName As String, RtypDescription As String, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_RATING_TYPES_VO1) Implements IService.TmtRatingTypesGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRatingTypesDao = New TmtRatingTypesDao(dbContext)
                Return t.GetList(RtypId, RtypOwnerId, RtypDepotId, RtypName, RtypDescription, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of TmtRatingTypesGetList with the same five filters.
    ''' </summary>
    Public Function TmtRatingTypesGetListCount(RtypId As Long, RtypOwnerId As Long, RtypDepotId As Long, RtypName As String, RtypDescription As String) As Integer Implements IService.TmtRatingTypesGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRatingTypesDao = New TmtRatingTypesDao(dbContext)
                Return t.GetListCount(RtypId, RtypOwnerId, RtypDepotId, RtypName, RtypDescription)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Creates a rating type through the DAO's Create; no SaveChanges is called here.
    ''' </summary>
    Public Sub TmtRatingTypesInsert(o As VMT_RATING_TYPES_VO1, UName As String) Implements IService.TmtRatingTypesInsert
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRatingTypesDao = New TmtRatingTypesDao(dbContext)
                t.Create(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a rating type by an Integer id.
    ''' </summary>
    Public Sub TmtRatingTypesDelete(RtypId As Integer, UName As String) Implements IService.TmtRatingTypesDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRatingTypesDao = New TmtRatingTypesDao(dbContext)
                t.Delete(RtypId, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Updates a rating type from the view object.
    ''' </summary>
    Public Sub TmtRatingTypesUpdate(o As VMT_RATING_TYPES_VO1, UName As String) Implements IService.TmtRatingTypesUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRatingTypesDao = New TmtRatingTypesDao(dbContext)
                t.Update(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "TMT_RATING_TASKS"
    ''' <summary>
    ''' Returns one page of rating tasks. The two date bounds are nullable, so Nothing can be passed
    ''' for either; the ten numeric thresholds are plain Long values, which cannot be Nothing.
    ''' </summary>
    Public Function TmtRatingTaskGetList(RtskId As Long, RtskOwnerId As Long, RtskDepotId As Long, RtskTaskTypeId As Long,
                           RtskRatingTypeId As Long, RtskDateFrom As DateTime?, RtskDateTo As DateTime?,
                           RtskEachQty As Long, RtskMinValue As Long, RtskMinValueEach As Long,
                           RtskMinValueScore As Long, RtskMaxValue As Long, RtskMaxValueEach As Long,
                           RtskMaxValueScore As Long, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_RATING_TASKS_VO1) Implements IService.TmtRatingTaskGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRatingTaskDao = New TmtRatingTaskDao(dbContext)
                Return t.GetList(RtskId, RtskOwnerId, RtskDepotId, RtskTaskTypeId, RtskRatingTypeId, RtskDateFrom, RtskDateTo,
                           RtskEachQty, RtskMinValue, RtskMinValueEach, RtskMinValueScore, RtskMaxValue, RtskMaxValueEach,
                           RtskMaxValueScore, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of TmtRatingTaskGetList with the same fourteen filters, including the nullable
    ''' date bounds.
    ''' </summary>
    Public Function TmtRatingTaskGetListCount(RtskId As Long, RtskOwnerId As Long, RtskDepotId As Long, RtskTaskTypeId As Long,
                           RtskRatingTypeId As Long, RtskDateFrom As DateTime?, RtskDateTo As DateTime?,
                           RtskEachQty As Long, RtskMinValue As Long, RtskMinValueEach As Long,
                           RtskMinValueScore As Long, RtskMaxValue As Long, RtskMaxValueEach As Long,
                           RtskMaxValueScore As Long) As Integer Implements IService.TmtRatingTaskGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRatingTaskDao = New TmtRatingTaskDao(dbContext)
                Return t.GetListCount(RtskId, RtskOwnerId, RtskDepotId, RtskTaskTypeId, RtskRatingTypeId, RtskDateFrom, RtskDateTo,
                           RtskEachQty, RtskMinValue, RtskMinValueEach, RtskMinValueScore, RtskMaxValue, RtskMaxValueEach,
                           RtskMaxValueScore)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the task types in the VMT_TASK_TYPE_VO1 shape from TmtRatingTaskDao, for choosing
    ''' the task type of a rating task.
    ''' </summary>
    Public Function TmtRatingTaskGetListTaskType() As List(Of VMT_TASK_TYPE_VO1) Implements IService.TmtRatingTaskGetListTaskType
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRatingTaskDao = New TmtRatingTaskDao(dbContext)
                Return t.GetListTaskType()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the rating types from TmtRatingTaskDao, separate from the paged
    ''' TmtRatingTypesGetList.
    ''' </summary>
    Public Function TmtRatingTaskGetListRatingTypes() As List(Of VMT_RATING_TYPES_VO1) Implements IService.TmtRatingTaskGetListRatingTypes
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRatingTaskDao = New TmtRatingTaskDao(dbContext)
                Return t.GetListRatingTypes()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Creates a rating task through the DAO's Create.
    ''' </summary>
    Public Sub TmtRatingTaskInsert(o As VMT_RATING_TASKS_VO1, UName As String) Implements IService.TmtRatingTaskInsert
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRatingTaskDao = New TmtRatingTaskDao(dbContext)
                t.Create(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a rating task by an Integer id.
    ''' </summary>
    Public Sub TmtRatingTaskDelete(RtskId As Integer, UName As String) Implements IService.TmtRatingTaskDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRatingTaskDao = New TmtRatingTaskDao(dbContext)
                t.Delete(RtskId, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Updates a rating task from the view object.
    ''' </summary>
    Public Sub TmtRatingTaskUpdate(o As VMT_RATING_TASKS_VO1, UName As String) Implements IService.TmtRatingTaskUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRatingTaskDao = New TmtRatingTaskDao(dbContext)
                t.Update(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "TMT_TASK_TYPES"
    ''' <summary>
    ''' Name is Optional and defaults to Nothing, so an omitted Name reaches
    ''' GetListExceptByOwnerAndDepot as Nothing. The result is entity objects, not view objects.
    ''' </summary>
    Public Function TmtTaskTypesExceptByOwnerAndDepot(OwnerId As Long, DepotId As Long, Optional Name As String = Nothing) As List(Of TMT_TASK_TYPES) Implements IService.TmtTaskTypesExceptByOwnerAndDepot
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtTaskTypesDao = New TmtTaskTypesDao(dbContext)
                Return t.GetListExceptByOwnerAndDepot(OwnerId, DepotId, Name)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "TMT_RATING_DEPOTS"
    ''' <summary>
    ''' The date bounds here are plain DateTime values, so they cannot be Nothing; an unset date
    ''' arrives as DateTime.MinValue.
    ''' </summary>
    Public Function TmtRatingDepotsGetList(RdptOwnerId As Long, RdptDepotId As Long, RtypName As String, RdptRatingTypeId As Long, RdptDateFrom As DateTime, RdptDateTo As DateTime, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_RATING_DEPOTS_VO1) Implements IService.TmtRatingDepotsGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRatingDepotsDao = New TmtRatingDepotsDao(dbContext)
                Return t.GetList(RdptOwnerId, RdptDepotId, RtypName, RdptRatingTypeId, RdptDateFrom, RdptDateTo, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of TmtRatingDepotsGetList; its dates are declared as Date, which is the same
    ''' type as DateTime in Visual Basic.
    ''' </summary>
    Public Function TmtRatingDepotsGetListCount(RdptOwnerId As Long, RdptDepotId As Long, RtypName As String, RdptRatingTypeId As Long, RdptDateFrom As Date, RdptDateTo As Date) As Integer Implements IService.TmtRatingDepotsGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRatingDepotsDao = New TmtRatingDepotsDao(dbContext)
                Return t.GetListCount(RdptOwnerId, RdptDepotId, RtypName, RdptRatingTypeId, RdptDateFrom, RdptDateTo)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Creates a rating depot through the DAO's Create.
    ''' </summary>
    Public Sub TmtRatingDepotsInsert(o As VMT_RATING_DEPOTS_VO1, UName As String) Implements IService.TmtRatingDepotsInsert
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRatingDepotsDao = New TmtRatingDepotsDao(dbContext)
                t.Create(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a rating depot by an Integer id.
    ''' </summary>
    Public Sub TmtRatingDepotsDelete(RdptId As Integer, UName As String) Implements IService.TmtRatingDepotsDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRatingDepotsDao = New TmtRatingDepotsDao(dbContext)
                t.Delete(RdptId, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Updates a rating depot from the view object.
    ''' </summary>
    Public Sub TmtRatingDepotsUpdate(o As VMT_RATING_DEPOTS_VO1, UName As String) Implements IService.TmtRatingDepotsUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRatingDepotsDao = New TmtRatingDepotsDao(dbContext)
                t.Update(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "TMT_RULES"
    ''' <summary>
    ''' The Optional Long parameters default to Nothing, which for Long is 0, so an omitted OwnerId
    ''' or DepotId reaches the DAO as 0 and cannot be told apart from an explicit 0.
    ''' </summary>
    Public Function TmtRulesGetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional OwnerId As Long = Nothing, Optional DepotId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing) As List(Of VMT_RULES_VO1) Implements IService.TmtRulesGetByFilter
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRulesDao = New TmtRulesDao(dbContext)
                Return t.GetByFilter(Skip, Take, SortExpression, OwnerId, DepotId, Name, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of TmtRulesGetByFilter with the same four optional filters and the same 0
    ''' defaults; it returns a Long, not an Integer.
    ''' </summary>
    Public Function TmtRulesGetCountByFilter(Optional OwnerId As Long = Nothing, Optional DepotId As Long = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing) As Long Implements IService.TmtRulesGetCountByFilter
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRulesDao = New TmtRulesDao(dbContext)
                Return t.GetCountByFilter(OwnerId, DepotId, Name, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Deletes a rule together with its restrictions, restriction sort criteria and rule sort
    ''' criteria. All four DAOs share one context, and the dependants are handled before the rule
    ''' itself, so no dependent row still refers to the rule when it goes. A rule with 2
    ''' restrictions, 1 restriction sort criterion and 3 rule sort criteria gives 6 dependant Delete
    ''' calls, then the rule's Delete, then one SaveChanges, which writes everything staged in this
    ''' context within one transaction.
    ''' </summary>
    Public Sub TmtRulesDelete(Id As Long, UName As String) Implements IService.TmtRulesDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRulesDao = New TmtRulesDao(dbContext)
                Dim t1 As TmtRestrictionsDao = New TmtRestrictionsDao(dbContext)
                Dim t2 As TmtRestrictionSortCriteriaDao = New TmtRestrictionSortCriteriaDao(dbContext)
                Dim t3 As TmtRuleSortCriteriaDao = New TmtRuleSortCriteriaDao(dbContext)

                ' Restrictions come back as TMT_RESTRICTIONS entities and are deleted by RES_ID.
                For Each rs As TMT_RESTRICTIONS In t1.GetByRuleId(Id)
                    t1.Delete(rs.RES_ID, UName)
                Next
                ' Restriction sort criteria come back as view objects and are deleted by RSC_ID.
                For Each rs As VMT_REST_SORTCRITERIA_VO1 In t2.GetByRuleId(Id)
                    t2.Delete(rs.RSC_ID, UName)
                Next
                ' Rule sort criteria are deleted by RLS_ID.
                For Each rs As VMT_RULE_SORTCRITERIA_VO1 In t3.GetByRuleId(Id)
                    t3.Delete(rs.RLS_ID, UName)
                Next
                t.Delete(Id, UName)
                ' This one SaveChanges covers every delete staged by the four DAOs above; if it
                ' throws, none of those staged deletes is written.
                dbContext.SaveChanges()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Finds rules for a task type, owner and depot, with Name optional and defaulting to Nothing;
    ''' the result is entity objects.
    ''' </summary>
    Public Function TmtRulesFind(TaskTypeId As Long, OwnerId As Long, DepotId As Long, Optional Name As String = Nothing) As List(Of TMT_RULES) Implements IService.TmtRulesFind
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRulesDao = New TmtRulesDao(dbContext)
                Return t.FindRules(TaskTypeId, OwnerId, DepotId, Name)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TMT_RULES_VO1"
    ''' <summary>
    ''' Returns one rule by id as a view object.
    ''' </summary>
    Public Function TmtRulesGetById(RuleId As Long) As VMT_RULES_VO1 Implements IService.TmtRulesGetById
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRulesDao = New TmtRulesDao(dbContext)
                Return t.GetById(RuleId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Clones a rule for the given owner and depot through the DAO's TmtRulesClone, passing User
    ''' along; this method does not call SaveChanges.
    ''' </summary>
    Public Sub TmtRulesClone(RuleId As Long, OwnerId As Long, DepotId As Long, User As String) Implements IService.TmtRulesClone
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRulesDao = New TmtRulesDao(dbContext)
                t.TmtRulesClone(RuleId, OwnerId, DepotId, User)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns the pick label types for rules from TmtRulesDao.
    ''' </summary>
    Function TmtRulesGetListTmtPickLabelTypes() As List(Of VMT_PICK_LABEL_TYPES_VO1) Implements IService.TmtRulesGetListTmtPickLabelTypes
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRulesDao = New TmtRulesDao(dbContext)
                Return t.GetListTmtPickLabelTypes()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TMT_REST_ATTRIBUTES"
    ''' <summary>
    ''' Returns the restriction attributes, optionally for one ObjectId; the default 0 is handed to
    ''' GetCList unchanged. TmtRestAttributesGetCList makes the same DAO call with the same default.
    ''' </summary>
    Public Function TmtRestrictionAttributesGetCList(Optional ObjectId As Long = 0) As List(Of TMT_RESTRICTION_ATTRIBUTES) Implements IService.TmtRestrictionAttributesGetCList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionAttributesDao = New TmtRestrictionAttributesDao(dbContext)
                Return t.GetCList(ObjectId)
            End Using
        Catch ex As Exception

        End Try
    End Function
#End Region

#Region "TMT_RESTRICTION_OBJECTS"
    ''' <summary>
    ''' Returns restriction objects, optionally for one task type; the default 0 goes to GetCList.
    ''' </summary>
    Public Function TmtRestrictionObjectsGetCList(Optional TaskTypeId As Long = 0) As List(Of TMT_RESTRICTION_OBJECTS) Implements IService.TmtRestrictionObjectsGetCList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionObjectsDao = New TmtRestrictionObjectsDao(dbContext)
                Return t.GetCList(TaskTypeId)
            End Using
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' TaskTypeId defaults to 0 and the other two to Nothing, which for Long is also 0, so all
    ''' three omitted filters reach GetByTaskType as 0.
    ''' </summary>
    Public Function TmtRestrictionObjectsGetByTaskType(Optional TaskTypeId As Long = 0,
                                                       Optional ObjectId As Long = Nothing,
                                                       Optional AttributeId As Long = Nothing) As List(Of VMT_RESTRICTION_OBJECTS_VO1) Implements IService.TmtRestrictionObjectsGetByTaskType
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionObjectsDao = New TmtRestrictionObjectsDao(dbContext)
                Return t.GetByTaskType(TaskTypeId, ObjectId, AttributeId)
            End Using
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Returns one restriction object by id, as VMT_RESTRICTION_OBJECTS_VO2.
    ''' </summary>
    Public Function TmtRestrictionObjectsGetById(ObjectId As Long) As VMT_RESTRICTION_OBJECTS_VO2 Implements IService.TmtRestrictionObjectsGetById
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionObjectsDao = New TmtRestrictionObjectsDao(dbContext)
                Return t.GetById(ObjectId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Declared without a return type, so it returns Object and callers must cast the DAO's list.
    ''' It is Private and is reached only through IService.TmtRestrictionObjectsGetByFilter; omitted
    ''' TaskTypeId arrives as 0.
    ''' </summary>
    Private Function TmtRestrictionObjectsGetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing, Optional ObjAlias As String = Nothing, Optional Description As String = Nothing, Optional TaskTypeId As Long = Nothing, Optional State As String = Nothing) Implements IService.TmtRestrictionObjectsGetByFilter
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionObjectsDao = New TmtRestrictionObjectsDao(dbContext)
                Return t.GetByFilter(Skip, Take, SortExpression, Name, ObjAlias, Description, TaskTypeId, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of the restriction object filter, with the same optional filters and no
    ''' paging.
    ''' </summary>
    Public Function TmtRestrictionObjectsGetCountByFilter(Optional Name As String = Nothing, Optional ObjAlias As String = Nothing, Optional Description As String = Nothing, Optional TaskTypeId As Long = Nothing, Optional State As String = Nothing) As Long Implements IService.TmtRestrictionObjectsGetCountByFilter
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionObjectsDao = New TmtRestrictionObjectsDao(dbContext)
                Return t.GetCountByFilter(Name, ObjAlias, Description, TaskTypeId, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Creates a restriction object and then calls SaveChanges on the same context, so whatever
    ''' Create stages is written before the object Create returned is handed back.
    ''' </summary>
    Public Function TmtRestrictionObjectsCreate(o As TMT_RESTRICTION_OBJECTS, UName As String) As TMT_RESTRICTION_OBJECTS Implements IService.TmtRestrictionObjectsCreate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionObjectsDao = New TmtRestrictionObjectsDao(dbContext)
                Dim RESULT As TMT_RESTRICTION_OBJECTS = t.Create(o, UName)
                dbContext.SaveChanges()
                Return RESULT
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Updates a restriction object, calls SaveChanges, then returns the object the DAO's Update
    ''' returned.
    ''' </summary>
    Public Function TmtRestrictionObjectsUpdate(o As TMT_RESTRICTION_OBJECTS, UName As String) As TMT_RESTRICTION_OBJECTS Implements IService.TmtRestrictionObjectsUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionObjectsDao = New TmtRestrictionObjectsDao(dbContext)
                Dim RESULT As TMT_RESTRICTION_OBJECTS = t.Update(o, UName)
                dbContext.SaveChanges()
                Return RESULT
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Deletes a restriction object and writes the change with SaveChanges before the context is
    ''' disposed.
    ''' </summary>
    Public Sub TmtRestrictionObjectsDelete(ObjectId As Long, UName As String) Implements IService.TmtRestrictionObjectsDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionObjectsDao = New TmtRestrictionObjectsDao(dbContext)
                t.Delete(ObjectId, UName)
                dbContext.SaveChanges()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Returns the DAO's EnabledToDeleted answer for one object id, a Boolean a caller can check
    ''' before calling TmtRestrictionObjectsDelete.
    ''' </summary>
    Public Function TmtRestrictionObjectsEnabledToDeleted(ObjectId As Long) As Boolean Implements IService.TmtRestrictionObjectsEnabledToDeleted
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionObjectsDao = New TmtRestrictionObjectsDao(dbContext)
                Return t.EnabledToDeleted(ObjectId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Looks up a restriction object by name within one task type.
    ''' </summary>
    Public Function TmtRestrictionObjectsGetByName(TaskTypeId As Long, Name As String) As VMT_RESTRICTION_OBJECTS_VO2 Implements IService.TmtRestrictionObjectsGetByName
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionObjectsDao = New TmtRestrictionObjectsDao(dbContext)
                Return t.GetByName(TaskTypeId, Name)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TMT_DataTypes"

    ''' <summary>
    ''' Returns all restriction data types from GetCList, which takes no filter.
    ''' </summary>
    Public Function TmtRestDataTypesGetCList() As List(Of TMT_RESTRICTION_DATATYPES) Implements IService.TmtRestDataTypesGetCList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionDataTypesDao = New TmtRestrictionDataTypesDao(dbContext)
                Return t.GetCList()
            End Using
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Private interface implementation for the paged data type list; the three optional text
    ''' filters default to Nothing.
    ''' </summary>
    Private Function TmtRestDataTypesGetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing, Optional DataTypeAlias As String = Nothing, Optional Quote As String = Nothing) As List(Of TMT_RESTRICTION_DATATYPES) Implements IService.TmtRestDataTypesGetByFilter
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionDataTypesDao = New TmtRestrictionDataTypesDao(dbContext)
                Return t.GetByFilter(Skip, Take, SortExpression, Name, DataTypeAlias, Quote)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of the data type filter, with the same three optional text filters.
    ''' </summary>
    Public Function TmtRestDataTypesGetCountByFilter(Optional Name As String = Nothing, Optional DataTypeAlias As String = Nothing, Optional Quote As String = Nothing) As Long Implements IService.TmtRestDataTypesGetCountByFilter
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionDataTypesDao = New TmtRestrictionDataTypesDao(dbContext)
                Return t.GetCountByFilter(Name, DataTypeAlias, Quote)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Creates a data type, writes it with SaveChanges, and returns the object the DAO's Create
    ''' returned.
    ''' </summary>
    Public Function TmtRestDataTypesCreate(o As TMT_RESTRICTION_DATATYPES, UName As String) As TMT_RESTRICTION_DATATYPES Implements IService.TmtRestDataTypesCreate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionDataTypesDao = New TmtRestrictionDataTypesDao(dbContext)
                Dim RESULT As TMT_RESTRICTION_DATATYPES = t.Create(o, UName)
                dbContext.SaveChanges()
                Return RESULT
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Updates a data type, writes it with SaveChanges, and returns the object the DAO's Update
    ''' returned.
    ''' </summary>
    Public Function TmtRestDataTypesUpdate(o As TMT_RESTRICTION_DATATYPES, UName As String) As TMT_RESTRICTION_DATATYPES Implements IService.TmtRestDataTypesUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionDataTypesDao = New TmtRestrictionDataTypesDao(dbContext)
                Dim RESULT As TMT_RESTRICTION_DATATYPES = t.Update(o, UName)
                dbContext.SaveChanges()
                Return RESULT
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Deletes a data type by id and writes the change with SaveChanges.
    ''' </summary>
    Public Sub TmtRestDataTypesDelete(DataTypeId As Long, UName As String) Implements IService.TmtRestDataTypesDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionDataTypesDao = New TmtRestrictionDataTypesDao(dbContext)
                t.Delete(DataTypeId, UName)
                dbContext.SaveChanges()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Returns the DAO's Boolean EnabledToDeleted answer for a data type id.
    ''' </summary>
    Public Function TmtRestDataTypesEnabledToDeleted(ObjectId As Long) As Boolean Implements IService.TmtRestDataTypesEnabledToDeleted
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionDataTypesDao = New TmtRestrictionDataTypesDao(dbContext)
                Return t.EnabledToDeleted(ObjectId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Looks up a data type by name alone; unlike attributes or objects, no parent id narrows the
    ''' search.
    ''' </summary>
    Public Function TmtRestDataTypesGetByName(Name As String) As TMT_RESTRICTION_DATATYPES Implements IService.TmtRestDataTypesGetByName
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionDataTypesDao = New TmtRestrictionDataTypesDao(dbContext)
                Return t.GetByName(Name)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TMT_RESTRICTION_ATTRIBUTES"
    ''' <summary>
    ''' Makes the same call as TmtRestrictionAttributesGetCList: GetCList with ObjectId, which
    ''' defaults to 0.
    ''' </summary>
    Public Function TmtRestAttributesGetCList(Optional ObjectId As Long = 0) As List(Of TMT_RESTRICTION_ATTRIBUTES) Implements IService.TmtRestAttributesGetCList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionAttributesDao = New TmtRestrictionAttributesDao(dbContext)
                Return t.GetCList(ObjectId)
            End Using
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Private interface implementation; ObjectId and DataTypeId default to Nothing, which for Long
    ''' is 0, and the text filters default to Nothing. The last filter is named Queryable.
    ''' </summary>
    Private Function TmtRestAttributesGetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing, Optional AttAlias As String = Nothing, Optional ObjectId As Long = Nothing, Optional DataTypeId As Long = Nothing, Optional State As String = Nothing, Optional Description As String = Nothing, Optional Queryable As String = Nothing) As List(Of VMT_REST_ATTRIBUTES_VO1) Implements IService.TmtRestAttributesGetByFilter
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionAttributesDao = New TmtRestrictionAttributesDao(dbContext)
                Return t.GetByFilter(Skip, Take, SortExpression, Name, AttAlias, ObjectId, DataTypeId, State, Description, Queryable)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of the attribute filter. The parameter in Queryable's place is named Query
    ''' here and is passed in that same last position.
    ''' </summary>
    Public Function TmtRestAttributesGetCountByFilter(Optional Name As String = Nothing, Optional AttAlias As String = Nothing, Optional ObjectId As Long = Nothing, Optional DataTypeId As Long = Nothing, Optional State As String = Nothing, Optional Description As String = Nothing, Optional Query As String = Nothing) As Long Implements IService.TmtRestAttributesGetCountByFilter
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionAttributesDao = New TmtRestrictionAttributesDao(dbContext)
                Return t.GetCountByFilter(Name, AttAlias, ObjectId, DataTypeId, State, Description, Query)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Creates an attribute, calls SaveChanges, and returns the object from the DAO's Create.
    ''' </summary>
    Public Function TmtRestAttributesCreate(o As TMT_RESTRICTION_ATTRIBUTES, UName As String) As TMT_RESTRICTION_ATTRIBUTES Implements IService.TmtRestAttributesCreate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionAttributesDao = New TmtRestrictionAttributesDao(dbContext)
                Dim RESULT As TMT_RESTRICTION_ATTRIBUTES = t.Create(o, UName)
                dbContext.SaveChanges()
                Return RESULT
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Updates an attribute, calls SaveChanges, and returns the object from the DAO's Update.
    ''' </summary>
    Public Function TmtRestAttributesUpdate(o As TMT_RESTRICTION_ATTRIBUTES, UName As String) As TMT_RESTRICTION_ATTRIBUTES Implements IService.TmtRestAttributesUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionAttributesDao = New TmtRestrictionAttributesDao(dbContext)
                Dim RESULT As TMT_RESTRICTION_ATTRIBUTES = t.Update(o, UName)
                dbContext.SaveChanges()
                Return RESULT
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Deletes an attribute by id and writes the change with SaveChanges.
    ''' </summary>
    Public Sub TmtRestAttributesDelete(AttributeId As Long, UName As String) Implements IService.TmtRestAttributesDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionAttributesDao = New TmtRestrictionAttributesDao(dbContext)
                t.Delete(AttributeId, UName)
                dbContext.SaveChanges()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the DAO's Boolean EnabledToDeleted answer for an attribute id.
    ''' </summary>
    Public Function TmtRestAttributesEnabledToDeleted(AttributeId As Long) As Boolean Implements IService.TmtRestAttributesEnabledToDeleted
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionAttributesDao = New TmtRestrictionAttributesDao(dbContext)
                Return t.EnabledToDeleted(AttributeId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Looks up an attribute by name within one object, as VMT_REST_ATTRIBUTES_VO1.
    ''' </summary>
    Public Function TmtRestAttributesGetByName(ObjectId As Long, Name As String) As VMT_REST_ATTRIBUTES_VO1 Implements IService.TmtRestAttributesGetByName
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionAttributesDao = New TmtRestrictionAttributesDao(dbContext)
                Return t.GetByName(ObjectId, Name)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TMT_RESTRICTION_CONJUCTION"
    ''' <summary>
    ''' Returns all restriction conjunctions from GetCList, which takes no filter.
    ''' </summary>
    Public Function TmtRestConjuctionsGetCList() As List(Of TMT_RESTRICTION_CONJUCTIONS) Implements IService.TmtRestConjuctionsGetCList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionConjuctionsDao = New TmtRestrictionConjuctionsDao(dbContext)
                Return t.GetCList()
            End Using
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Private interface implementation for the paged conjunction list, with optional Name,
    ''' CnjAlias and State filters.
    ''' </summary>
    Private Function TmtRestConjuctionsGetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing, Optional CnjAlias As String = Nothing, Optional State As String = Nothing) As List(Of TMT_RESTRICTION_CONJUCTIONS) Implements IService.TmtRestConjuctionsGetByFilter
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionConjuctionsDao = New TmtRestrictionConjuctionsDao(dbContext)
                Return t.GetByFilter(Skip, Take, SortExpression, Name, CnjAlias, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of the conjunction filter with the same three optional filters.
    ''' </summary>
    Public Function TmtRestConjuctionsGetCountByFilter(Optional Name As String = Nothing, Optional CnjAlias As String = Nothing, Optional State As String = Nothing) As Long Implements IService.TmtRestConjuctionsGetCountByFilter
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionConjuctionsDao = New TmtRestrictionConjuctionsDao(dbContext)
                Return t.GetCountByFilter(Name, CnjAlias, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Creates a conjunction, calls SaveChanges, and returns the object from the DAO's Create.
    ''' </summary>
    Public Function TmtRestConjuctionsCreate(o As TMT_RESTRICTION_CONJUCTIONS, UName As String) As TMT_RESTRICTION_CONJUCTIONS Implements IService.TmtRestConjuctionsCreate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionConjuctionsDao = New TmtRestrictionConjuctionsDao(dbContext)
                Dim RESULT As TMT_RESTRICTION_CONJUCTIONS = t.Create(o, UName)
                dbContext.SaveChanges()
                Return RESULT
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Updates a conjunction, calls SaveChanges, and returns the object from the DAO's Update.
    ''' </summary>
    Public Function TmtRestConjuctionsUpdate(o As TMT_RESTRICTION_CONJUCTIONS, UName As String) As TMT_RESTRICTION_CONJUCTIONS Implements IService.TmtRestConjuctionsUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionConjuctionsDao = New TmtRestrictionConjuctionsDao(dbContext)
                Dim RESULT As TMT_RESTRICTION_CONJUCTIONS = t.Update(o, UName)
                dbContext.SaveChanges()
                Return RESULT
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Deletes a conjunction by id and writes the change with SaveChanges.
    ''' </summary>
    Public Sub TmtRestConjuctionsDelete(ConjuctionId As Long, UName As String) Implements IService.TmtRestConjuctionsDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionConjuctionsDao = New TmtRestrictionConjuctionsDao(dbContext)
                t.Delete(ConjuctionId, UName)
                dbContext.SaveChanges()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the DAO's Boolean EnabledToDeleted answer for a conjunction id.
    ''' </summary>
    Public Function TmtRestConjuctionsEnabledToDeleted(ConjuctionId As Long) As Boolean Implements IService.TmtRestConjuctionsEnabledToDeleted
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionConjuctionsDao = New TmtRestrictionConjuctionsDao(dbContext)
                Return t.EnabledToDeleted(ConjuctionId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Looks up a conjunction by name alone.
    ''' </summary>
    Public Function TmtRestConjuctionsGetByName(Name As String) As TMT_RESTRICTION_CONJUCTIONS Implements IService.TmtRestConjuctionsGetByName
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionConjuctionsDao = New TmtRestrictionConjuctionsDao(dbContext)
                Return t.GetByName(Name)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TMT_RESTRICTION_OPERANDTYPES"
    ''' <summary>
    ''' Passes the literal 0 to GetCList, so this list is never narrowed by an argument from the
    ''' caller.
    ''' </summary>
    Public Function TmtRestOperandTypesGetCList() As List(Of TMT_RESTRICTION_OPERANDTYPES) Implements IService.TmtRestOperandTypesGetCList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperandTypesDao = New TmtRestrictionOperandTypesDao(dbContext)
                Return t.GetCList(0)
            End Using
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' The DAO receives DataTypeId, IsConstant, OpdAlias, State in that order, which differs from
    ''' this method's own order of OpdAlias before IsConstant; a change to either signature has to
    ''' keep the two in step.
    ''' </summary>
    Private Function TmtRestOperandTypesGetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional DataTypeId As Long = Nothing, Optional OpdAlias As String = Nothing, Optional IsConstant As String = Nothing, Optional State As String = Nothing) As List(Of VMT_REST_OPERANDTYPES_VO1) Implements IService.TmtRestOperandTypesGetByFilter
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperandTypesDao = New TmtRestrictionOperandTypesDao(dbContext)
                Return t.GetByFilter(Skip, Take, SortExpression, DataTypeId, IsConstant, OpdAlias, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' DataTypeId is a String here but a Long in the paged filter above; the count DAO receives it
    ''' in first position.
    ''' </summary>
    Public Function TmtRestOperandTypesGetCountByFilter(Optional DataTypeId As String = Nothing, Optional OpdAlias As String = Nothing, Optional IsConstant As String = Nothing, Optional State As String = Nothing) As Long Implements IService.TmtRestOperandTypesGetCountByFilter
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperandTypesDao = New TmtRestrictionOperandTypesDao(dbContext)
                Return t.GetCountByFilter(DataTypeId, OpdAlias, IsConstant, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Creates an operand type, calls SaveChanges, and returns the object from the DAO's Create.
    ''' </summary>
    Public Function TmtRestOperandTypesCreate(o As TMT_RESTRICTION_OPERANDTYPES, UName As String) As TMT_RESTRICTION_OPERANDTYPES Implements IService.TmtRestOperandTypesCreate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperandTypesDao = New TmtRestrictionOperandTypesDao(dbContext)
                Dim RESULT As TMT_RESTRICTION_OPERANDTYPES = t.Create(o, UName)
                dbContext.SaveChanges()
                Return RESULT
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Updates an operand type, calls SaveChanges, and returns the object from the DAO's Update.
    ''' </summary>
    Public Function TmtRestOperandTypesUpdate(o As TMT_RESTRICTION_OPERANDTYPES, UName As String) As TMT_RESTRICTION_OPERANDTYPES Implements IService.TmtRestOperandTypesUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperandTypesDao = New TmtRestrictionOperandTypesDao(dbContext)
                Dim RESULT As TMT_RESTRICTION_OPERANDTYPES = t.Update(o, UName)
                dbContext.SaveChanges()
                Return RESULT
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Deletes an operand type by id and writes the change with SaveChanges.
    ''' </summary>
    Public Sub TmtRestOperandTypesDelete(OperandTypeId As Long, UName As String) Implements IService.TmtRestOperandTypesDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperandTypesDao = New TmtRestrictionOperandTypesDao(dbContext)
                t.Delete(OperandTypeId, UName)
                dbContext.SaveChanges()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns a Long here, while the EnabledToDeleted operations of objects, data types,
    ''' attributes and conjunctions return Boolean.
    ''' </summary>
    Public Function TmtRestOperandTypesEnabledToDeleted(OperandTypeId As Long) As Long Implements IService.TmtRestOperandTypesEnabledToDeleted
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperandTypesDao = New TmtRestrictionOperandTypesDao(dbContext)
                Return t.EnabledToDeleted(OperandTypeId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Looks up an operand type by data type and alias, as VMT_REST_OPERANDTYPES_VO1.
    ''' </summary>
    Public Function TmtRestOperandTypesGetByName(DataTypeId As Long, OpdAlias As String) As VMT_REST_OPERANDTYPES_VO1 Implements IService.TmtRestOperandTypesGetByName
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperandTypesDao = New TmtRestrictionOperandTypesDao(dbContext)
                Return t.GetByName(DataTypeId, OpdAlias)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TMT_RESTRICTION_OPERATORS"
    ''' <summary>
    ''' Returns all restriction operators from GetCList, which takes no filter.
    ''' </summary>
    Public Function TmtRestOperatorsGetCList() As List(Of TMT_RESTRICTION_OPERATORS) Implements IService.TmtRestOperatorsGetCList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperatorsDao = New TmtRestrictionOperatorsDao(dbContext)
                Return t.GetCList()
            End Using
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Private interface implementation for the paged operator list, with optional Name, OprAlias,
    ''' HasOperand and State filters.
    ''' </summary>
    Private Function TmtRestOperatorsGetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing, Optional OprAlias As String = Nothing, Optional HasOperand As String = Nothing, Optional State As String = Nothing) As List(Of TMT_RESTRICTION_OPERATORS) Implements IService.TmtRestOperatorsGetByFilter
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperatorsDao = New TmtRestrictionOperatorsDao(dbContext)
                Return t.GetByFilter(Skip, Take, SortExpression, Name, OprAlias, HasOperand, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of the operator filter; its second parameter is named OpdAlias but occupies
    ''' the place of OprAlias in the paged filter.
    ''' </summary>
    Public Function TmtRestOperatorsGetCountByFilter(Optional Name As String = Nothing, Optional OpdAlias As String = Nothing, Optional HasOperand As String = Nothing, Optional State As String = Nothing) As Long Implements IService.TmtRestOperatorsGetCountByFilter
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperatorsDao = New TmtRestrictionOperatorsDao(dbContext)
                Return t.GetCountByFilter(Name, OpdAlias, HasOperand, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Creates an operator, calls SaveChanges, and returns the object from the DAO's Create.
    ''' </summary>
    Public Function TmtRestOperatorsCreate(o As TMT_RESTRICTION_OPERATORS, UName As String) As TMT_RESTRICTION_OPERATORS Implements IService.TmtRestOperatorsCreate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperatorsDao = New TmtRestrictionOperatorsDao(dbContext)
                Dim RESULT As TMT_RESTRICTION_OPERATORS = t.Create(o, UName)
                dbContext.SaveChanges()
                Return RESULT
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Updates an operator, calls SaveChanges, and returns the object from the DAO's Update.
    ''' </summary>
    Public Function TmtRestOperatorsUpdate(o As TMT_RESTRICTION_OPERATORS, UName As String) As TMT_RESTRICTION_OPERATORS Implements IService.TmtRestOperatorsUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperatorsDao = New TmtRestrictionOperatorsDao(dbContext)
                Dim RESULT As TMT_RESTRICTION_OPERATORS = t.Update(o, UName)
                dbContext.SaveChanges()
                Return RESULT
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Deletes an operator by id and writes the change with SaveChanges.
    ''' </summary>
    Public Sub TmtRestOperatorsDelete(OperatorsId As Long, UName As String) Implements IService.TmtRestOperatorsDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperatorsDao = New TmtRestrictionOperatorsDao(dbContext)
                t.Delete(OperatorsId, UName)
                dbContext.SaveChanges()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the DAO's EnabledToDeleted value for an operator id as a Long.
    ''' </summary>
    Public Function TmtRestOperatorsEnabledToDeleted(OperatorsId As Long) As Long Implements IService.TmtRestOperatorsEnabledToDeleted
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperatorsDao = New TmtRestrictionOperatorsDao(dbContext)
                Return t.EnabledToDeleted(OperatorsId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Looks up an operator by name alone.
    ''' </summary>
    Public Function TmtRestOperatorsGetByName(Name As String) As TMT_RESTRICTION_OPERATORS Implements IService.TmtRestOperatorsGetByName
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperatorsDao = New TmtRestrictionOperatorsDao(dbContext)
                Return t.GetByName(Name)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TMT_RESTRICTION_OPERANDS"
    ''' <summary>
    ''' Returns operands, optionally for one operand type; the default 0 goes to GetCList.
    ''' </summary>
    Public Function TmtRestOperandsGetCList(Optional OperandType As Long = 0) As List(Of TMT_RESTRICTION_OPERANDS) Implements IService.TmtRestOperandsGetCList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperandsDao = New TmtRestrictionOperandsDao(dbContext)
                Return t.GetCList(OperandType)
            End Using
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Private interface implementation for the paged operand list; an omitted OperandTypeId
    ''' arrives as 0.
    ''' </summary>
    Private Function TmtRestOperandsGetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing, Optional OpdAlias As String = Nothing, Optional OperandTypeId As Long = Nothing, Optional Description As String = Nothing, Optional State As String = Nothing) As List(Of VMT_REST_OPERANDS_VO1) Implements IService.TmtRestOperandsGetByFilter
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperandsDao = New TmtRestrictionOperandsDao(dbContext)
                Return t.GetByFilter(Skip, Take, SortExpression, Name, OpdAlias, OperandTypeId, Description, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of the operand filter with the same optional filters.
    ''' </summary>
    Public Function TmtRestOperandsGetCountByFilter(Optional Name As String = Nothing, Optional OpdAlias As String = Nothing, Optional OperandTypeId As Long = Nothing, Optional Description As String = Nothing, Optional State As String = Nothing) As Long Implements IService.TmtRestOperandsGetCountByFilter
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperandsDao = New TmtRestrictionOperandsDao(dbContext)
                Return t.GetCountByFilter(Name, OpdAlias, OperandTypeId, Description, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Creates an operand, calls SaveChanges, and returns the object from the DAO's Create.
    ''' </summary>
    Public Function TmtRestOperandsCreate(o As TMT_RESTRICTION_OPERANDS, UName As String) As TMT_RESTRICTION_OPERANDS Implements IService.TmtRestOperandsCreate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperandsDao = New TmtRestrictionOperandsDao(dbContext)
                Dim RESULT As TMT_RESTRICTION_OPERANDS = t.Create(o, UName)
                dbContext.SaveChanges()
                Return RESULT
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Updates an operand, calls SaveChanges, and returns the object from the DAO's Update.
    ''' </summary>
    Public Function TmtRestOperandsUpdate(o As TMT_RESTRICTION_OPERANDS, UName As String) As TMT_RESTRICTION_OPERANDS Implements IService.TmtRestOperandsUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperandsDao = New TmtRestrictionOperandsDao(dbContext)
                Dim RESULT As TMT_RESTRICTION_OPERANDS = t.Update(o, UName)
                dbContext.SaveChanges()
                Return RESULT
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Deletes an operand by id and writes the change with SaveChanges.
    ''' </summary>
    Public Sub TmtRestOperandsDelete(OperandsId As Long, UName As String) Implements IService.TmtRestOperandsDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperandsDao = New TmtRestrictionOperandsDao(dbContext)
                t.Delete(OperandsId, UName)
                dbContext.SaveChanges()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the DAO's EnabledToDeleted value for an operand id as a Long.
    ''' </summary>
    Public Function TmtRestOperandsEnabledToDeleted(OperandsId As Long) As Long Implements IService.TmtRestOperandsEnabledToDeleted
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperandsDao = New TmtRestrictionOperandsDao(dbContext)
                Return t.EnabledToDeleted(OperandsId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Looks up an operand by name, as VMT_REST_OPERANDS_VO1.
    ''' </summary>
    Public Function TmtRestOperandsGetByName(Name As String) As VMT_REST_OPERANDS_VO1 Implements IService.TmtRestOperandsGetByName
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionOperandsDao = New TmtRestrictionOperandsDao(dbContext)
                Return t.GetByName(Name)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TMT_RESTRICTION_SORTCRITERIA"
    ''' <summary>
    ''' All three filters default to 0, so calling it with no arguments asks the DAO for its
    ''' unfiltered set.
    ''' </summary>
    Public Function TmtRestrictionSortCriteriaGetByFilter(Optional TaskTypeId As Long = 0, Optional ObjectId As Long = 0, Optional AttributeId As Long = 0) As List(Of VMT_REST_SORTCRITERIA_VO1) Implements IService.TmtRestrictionSortCriteriaGetByFilter
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionSortCriteriaDao = New TmtRestrictionSortCriteriaDao(dbContext)
                Return t.GetByFilter(TaskTypeId, ObjectId, AttributeId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the sort criterion linking one rule to one attribute, as a
    ''' TMT_RESTRICTION_SORTCRITERIA entity.
    ''' </summary>
    Public Function TmtRestrictionGetByRuleAndAttribute(RuleId As Long, AttributeId As Long) As TMT_RESTRICTION_SORTCRITERIA Implements IService.TmtRestrictionGetByRuleAndAttribute
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRestrictionSortCriteriaDao = New TmtRestrictionSortCriteriaDao(dbContext)
                Return t.GetByRuleAndAttribute(RuleId, AttributeId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TMT_STRATEGIES"
    ''' <summary>
    ''' Returns strategy entities for an owner and depot, selected by the task type code String
    ''' rather than a task type id.
    ''' </summary>
    Public Function TmtStrategiesGetCList(OwnerId As Long, DepotId As Long, CodeTaskType As String) As List(Of TMT_STRATEGIES) Implements IService.TmtStrategiesGetCList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtStrategiesDao = New TmtStrategiesDao(dbContext)
                Return t.GetCList(OwnerId, DepotId, CodeTaskType)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Every filter is Optional and the Long ones default to 0 through Nothing, so an omitted
    ''' owner, depot or task type reaches the DAO as 0.
    ''' </summary>
    Public Function TmtStrategiesGetByFilter(Optional OwnerId As Long = Nothing, Optional DepotId As Long = Nothing, Optional TaskTypeId As Long = Nothing, Optional State As String = Nothing) As List(Of VMT_STRATEGIES_VO1) Implements IService.TmtStrategiesGetByFilter
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtStrategiesDao = New TmtStrategiesDao(dbContext)
                Return t.GetByFilter(OwnerId, DepotId, TaskTypeId, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns a strategy as VOB_STRATEGIES_VO1 through the DAO's GetByVo1Id, which is a different
    ''' shape from TmtStrategiesGetById.
    ''' </summary>
    Public Function VobStrategiesGetById(Id As Long) As VOB_STRATEGIES_VO1 Implements IService.VobStrategiesGetById
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtStrategiesDao = New TmtStrategiesDao(dbContext)
                Return t.GetByVo1Id(Id)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Returns a strategy by id as VMT_STRATEGIES_VO1.
    ''' </summary>
    Public Function TmtStrategiesGetById(Id As Long) As VMT_STRATEGIES_VO1 Implements IService.TmtStrategiesGetById
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtStrategiesDao = New TmtStrategiesDao(dbContext)
                Return t.GetById(Id)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Deletes a strategy and writes the change with SaveChanges in this same context.
    ''' </summary>
    Public Sub TmtStrategiesDelete(Id As Long, UName As String) Implements IService.TmtStrategiesDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtStrategiesDao = New TmtStrategiesDao(dbContext)
                t.Delete(Id, UName)
                dbContext.SaveChanges()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns strategies for owner, depot and task type code in the VOB_STRATEGIES_VO1 shape.
    ''' </summary>
    Public Function TmtStrategiesGetListStrategies(OwnerId As Long, DepotId As Long, CodeTaskType As String) As List(Of VOB_STRATEGIES_VO1) Implements IService.TmtStrategiesGetListStrategies
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtStrategiesDao = New TmtStrategiesDao(dbContext)
                Return t.GetListStrategies(OwnerId, DepotId, CodeTaskType)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Same arguments as TmtStrategiesGetListStrategies, but the result is in the
    ''' VMT_STRATEGIES_VO1 shape.
    ''' </summary>
    Public Function TmtStrategiesGetListTmtStrategies(OwnerId As Long, DepotId As Long, CodeTaskType As String) As List(Of VMT_STRATEGIES_VO1) Implements IService.TmtStrategiesGetListTmtStrategies
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtStrategiesDao = New TmtStrategiesDao(dbContext)
                Return t.GetListTmtStrategies(OwnerId, DepotId, CodeTaskType)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TMT_STRATEGY_RULES"
    ''' <summary>
    ''' Returns TmtStrategyRulesDao.GetUID as a Long.
    ''' </summary>
    Public Function TmtStrategyRulesGetUID() As Long Implements IService.TmtStrategyRulesGetUID
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtStrategyRulesDao = New TmtStrategyRulesDao(dbContext)
                Return t.GetUID()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "TMT_TASK_TYPES"

    ''' <summary>
    ''' Calls GetByCList with Nothing, so this list is never narrowed by an argument from the
    ''' caller.
    ''' </summary>
    Public Function TmtTaskTypesGetByCList() As List(Of TMT_TASK_TYPES) Implements IService.TmtTaskTypesGetByCList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtTaskTypesDao = New TmtTaskTypesDao(dbContext)
                Return t.GetByCList(Nothing)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TMT_RULE_QUANTITY_FUNCTION"
    ''' <summary>
    ''' Returns the rule quantity functions for one task type through GetCList.
    ''' </summary>
    Public Function GetRuleQuantityFunctions(TaskTypeId As Long) As List(Of TMT_RULE_QUANTITY_FUNCTIONS) Implements IService.GetRuleQuantityFunctions
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtRuleQuantityFunctionsDao = New TmtRuleQuantityFunctionsDao(dbContext)
                Return t.GetCList(TaskTypeId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TlyStateTypes"

    ''' <summary>
    ''' Returns state types as ComboItemDto from TmtStatesDao, the same item type as the hard-coded
    ''' lists near the top of this class, but read from the database.
    ''' </summary>
    Public Function TlyStateTypes() As List(Of ComboItemDto) Implements IService.TlyStateTypes
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtStatesDao = New TmtStatesDao(dbContext)
                Return t.GetTlyStateTypes()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Returns the EAN rows through TmtMaterialsMasterDao, while TmtEansGetList returns the same
    ''' type through TmtEansDao.
    ''' </summary>
    Function TmtGetListEans() As List(Of VMT_EANS_VO1) Implements IService.TmtGetListEans
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return t.GetListEans()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#Region "ETIQUETAS"

    ''' <summary>
    ''' Returns the EtiquetaBE list for one owner through TmtLabelSettingsDao.GetList, which takes
    ''' only the owner id, unlike the connection-taking calls below.
    ''' </summary>
    Function ConsultarEtiquetas(IdPropietario As Integer) As List(Of EtiquetaBE) Implements IService.ConsultarEtiquetas
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtLabelSettingsDao = New TmtLabelSettingsDao(dbContext)
                Return t.GetList(IdPropietario)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Checks that a SQL text runs: it adds a ROWNUM predicate, opens a reader and returns True.
    ''' Any error reaches the caller as an exception, so the method never returns False. It is not
    ''' part of IService.
    ''' </summary>
    Public Function ValidarSentenciaSql(query As String) As Boolean
        Try
            Using dbContext As New MaintenanceContext
                ' The connection is opened explicitly because the OracleCommand below uses the
                ' context's raw connection. The command constructor needs an OracleConnection, so
                ' the context's provider must be Oracle.DataAccess.
                dbContext.Database.Connection.Open()

                ' The predicate is appended to the caller's text, so the query must end where a
                ' WHERE clause can begin: "SELECT * FROM T" becomes "SELECT * FROM T WHERE ROWNUM
                ' = 1", while a text that already has WHERE or ORDER BY becomes invalid and the
                ' call throws. ROWNUM = 1 limits the check to at most one row.
                query += " WHERE ROWNUM = 1"

                Dim cmd As New Oracle.DataAccess.Client.OracleCommand(query, dbContext.Database.Connection)
                Dim reader As Oracle.DataAccess.Client.OracleDataReader = cmd.ExecuteReader

                ' Opening the reader is the whole check; no row is read before it is closed.
                reader.Close()

                Return True
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Loads the label associations of one owner and fills each with its label header and its
    ''' detail rows. All DAOs share one context and one explicitly opened connection. It is not part
    ''' of IService.
    ''' </summary>
    Function ConsultarAsociacionesEtiquetas(IdPropietario As Integer) As List(Of AsociacionEtiquetaBE)
        Try
            Using dbContext As New MaintenanceContext
                ' Opened once here and passed to every DAO call below, so the list query and all
                ' per-association queries run on the same connection.
                dbContext.Database.Connection.Open()
                Dim asociacionEtiquetaDAO As New AsociacionEtiquetaDAO(dbContext)
                Dim dAsociacionEtiquetaDAO As New DAsociacionEtiquetaDAO(dbContext)

                Dim list As List(Of AsociacionEtiquetaBE) = asociacionEtiquetaDAO.GetList(IdPropietario,
                  dbContext.Database.Connection)

                ' This DAO is built on the context like the others, but here its GetByKey is also
                ' handed the open connection.
                Dim t As New TmtLabelSettingsDao(dbContext)

                'recuperamos detalle de las etiquetas listadas
                For Each asociacion As AsociacionEtiquetaBE In list
                    ' Each association costs two more queries, its label and its detail, so 3
                    ' associations take 1 + 3 × 2 = 7 queries. The label is looked up by
                    ' asociacion.IdEtiqueta and the detail by asociacion.IdAsociacion.
                    asociacion.Etiqueta = t.GetByKey(asociacion.IdEtiqueta,
                                                    dbContext.Database.Connection)
                    asociacion.Detalle = dAsociacionEtiquetaDAO.GetList(asociacion.IdAsociacion,
                     dbContext.Database.Connection)
                Next

                Return list
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the column names a SQL text would produce, using the same ROWNUM suffix as
    ''' ValidarSentenciaSql, so the text must end where a WHERE clause can begin. It is not part of
    ''' IService.
    ''' </summary>
    Public Function ConsultarAtributosSql(query As String) As List(Of String)
        Try
            Using dbContext As New MaintenanceContext
                dbContext.Database.Connection.Open()

                query += " WHERE ROWNUM = 1"
                Dim cmd As New Oracle.DataAccess.Client.OracleCommand(query, dbContext.Database.Connection)

                Dim list As List(Of String) = New List(Of String)
                Dim reader As Oracle.DataAccess.Client.OracleDataReader = cmd.ExecuteReader

                ' GetName reads the result's column metadata, so names come back in select-list
                ' order even when no row matches: "SELECT CODE, NAME FROM T" yields CODE and NAME
                ' for an empty table.
                For index = 0 To reader.FieldCount - 1
                    list.Add(reader.GetName(index))
                Next

                reader.Close()

                Return list
            End Using
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Returns a PaletaBE for a code through TmtLabelSettingsDao.GetByCode. It is not part of
    ''' IService.
    ''' </summary>
    Public Function ConsultarEtiquetaPorCodigo(codigo As String) As PaletaBE
        Try
            Using dbContext As New MaintenanceContext
                Dim t As New TmtLabelSettingsDao(dbContext)

                ' Opened before GetByCode because the DAO receives the raw connection rather than
                ' going through the context.
                dbContext.Database.Connection.Open()
                Return t.GetByCode(codigo,
                                   dbContext.Database.Connection)

            End Using
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Loads one label header by key, then fills its Textos and Codigos through the two shared DAO
    ''' fields, all on one open connection: three queries in total. It is not part of IService.
    ''' </summary>
    Function ConsultarEtiqueta(IdEtiqueta As Integer) As EtiquetaBE
        Try
            Using dbContext As New MaintenanceContext
                Dim t As New TmtLabelSettingsDao(dbContext)

                dbContext.Database.Connection.Open()

                Dim etiq As EtiquetaBE = t.GetByKey(IdEtiqueta,
                                                   dbContext.Database.Connection)
                ' The texts and codes are keyed by etiq.IdEtiqueta from the loaded header, not by
                ' the IdEtiqueta argument, so the header must be loaded first.
                etiq.Textos = Me.TextoEtiquetaDAO.GetList(etiq.IdEtiqueta,
                   dbContext.Database.Connection)
                etiq.Codigos = Me.CodigoEtiquetaDAO.GetList(etiq.IdEtiqueta,
                   dbContext.Database.Connection)
                Return etiq
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region
#Region "TMT_CARRIER_TYPES"

    ''' <summary>
    ''' Returns one page of carrier types for an owner, filtered by code, name and description.
    ''' </summary>
    Function TmtCarrierTypesGetList(Ownerid As Long, CtrCode As String, CtrName As String, CtrDescription As String, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_CARRIER_TYPES_VO1) Implements IService.TmtCarrierTypesGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtCarrierTypesDao = New TmtCarrierTypesDao(dbContext)
                Return t.GetList(Ownerid, CtrCode, CtrName, CtrDescription, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of TmtCarrierTypesGetList with the same four filters.
    ''' </summary>
    Public Function TmtCarrierTypesGetListCount(Ownerid As Long, CtrCode As String, CtrName As String, CtrDescription As String) As Integer Implements IService.TmtCarrierTypesGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtCarrierTypesDao = New TmtCarrierTypesDao(dbContext)
                Return t.GetListCount(Ownerid, CtrCode, CtrName, CtrDescription)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Inserts a carrier type through the DAO's Insert; no SaveChanges is called here.
    ''' </summary>
    Public Sub TmtCarrierTypesInsert(o As VMT_CARRIER_TYPES_VO1, UName As String) Implements IService.TmtCarrierTypesInsert
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtCarrierTypesDao = New TmtCarrierTypesDao(dbContext)
                t.Insert(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a carrier type by an Integer id.
    ''' </summary>
    Public Sub TmtCarrierTypesDelete(CrtId As Integer, UName As String) Implements IService.TmtCarrierTypesDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtCarrierTypesDao = New TmtCarrierTypesDao(dbContext)
                t.Delete(CrtId, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Updates a carrier type from the view object.
    ''' </summary>
    Public Sub TmtCarrierTypesUpdate(o As VMT_CARRIER_TYPES_VO1, UName As String) Implements IService.TmtCarrierTypesUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtCarrierTypesDao = New TmtCarrierTypesDao(dbContext)
                t.Update(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region
    'End TMT_CARRIER_TYPES
    '------------------------
#Region "OwnerDeopot"
    ''' <summary>
    ''' Updates the parameters of an owner-depot entity, calls SaveChanges, then returns what
    ''' UpdateParameters returned.
    ''' </summary>
    Public Function TmtOwnerDepotsUpdateParameters(o As TMT_OWNER_DEPOTS, UName As String) As TMT_OWNER_DEPOTS Implements IService.TmtOwnerDepotsUpdateParameters
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtOwnerDepotsDao = New TmtOwnerDepotsDao(dbContext)
                Dim RESULT As TMT_OWNER_DEPOTS = t.UpdateParameters(o, UName)
                dbContext.SaveChanges()
                Return RESULT
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Despite its name, it returns a single VMT_OWNER_DEPOTS_VO1 for one owner and depot, not a
    ''' list.
    ''' </summary>
    Public Function OwnerDepotGetList(OwnerId As Long, DepotId As Long) As VMT_OWNER_DEPOTS_VO1 Implements IService.OwnerDepotGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtOwnerDepotsDao = New TmtOwnerDepotsDao(dbContext)
                Return t.OwnerDepotGetList(OwnerId, DepotId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region
#Region "VmtItems"

    ''' <summary>
    ''' Despite its name, it returns a single VMT_ITEMS_VO1 for one owner and SKU, taken from
    ''' TmtItemsDao.
    ''' </summary>
    Public Function VmtItemsGetList(MaiOwnerId As Long, MaiSku As String) As VMT_ITEMS_VO1 Implements IService.VmtItemsGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtItemsDao = New TmtItemsDao(dbContext)
                Return t.VmtItemsGetList(MaiOwnerId, MaiSku)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "Tmt_Menu_Items"

    ''' <summary>
    ''' Returns one page of menu items, filtered by name, assembly name, object name and root id.
    ''' </summary>
    Public Function TmtMenuItemsGetList(MitName As String, MitAssemblyName As String, MitObjectName As String,
                                      MitRootId As Long, Skip As Long, Take As Long,
                                      SortExpression As String) As List(Of VMT_MENU_ITEMS_VO1) Implements IService.TmtMenuItemsGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMenuItemsDaos = New TmtMenuItemsDaos(dbContext)
                Return t.GetList(MitName, MitAssemblyName, MitObjectName,
                                      MitRootId, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of TmtMenuItemsGetList with the same four filters.
    ''' </summary>
    Public Function TmtMenuItemsGetListCount(MitName As String, MitAssemblyName As String, MitObjectName As String, MitRootId As Long) As Integer Implements IService.TmtMenuItemsGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMenuItemsDaos = New TmtMenuItemsDaos(dbContext)
                Return t.GetListCount(MitName, MitAssemblyName, MitObjectName, MitRootId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Creates a menu item through TmtMenuItemsDaos.Create; no SaveChanges is called here.
    ''' </summary>
    Public Sub TmtMenuItemsCreate(o As VMT_MENU_ITEMS_VO1, UName As String) Implements IService.TmtMenuItemsCreate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMenuItemsDaos = New TmtMenuItemsDaos(dbContext)
                t.Create(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Deletes a menu item by an Integer id.
    ''' </summary>
    Public Sub TmtMenuItemsDelete(MitId As Integer, UName As String) Implements IService.TmtMenuItemsDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMenuItemsDaos = New TmtMenuItemsDaos(dbContext)
                t.Delete(MitId, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Updates a menu item from the view object.
    ''' </summary>
    Public Sub TmtMenuItemsUpdate(o As VMT_MENU_ITEMS_VO1, UName As String) Implements IService.TmtMenuItemsUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMenuItemsDaos = New TmtMenuItemsDaos(dbContext)
                t.Update(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the menu item types for a combo, with no filter.
    ''' </summary>
    Public Function TmtMenuItemsTypeGetCmbList() As List(Of VMT_MENUITEM_TYPES_VO1) Implements IService.TmtMenuItemsTypeGetCmbList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMenuItemsDaos = New TmtMenuItemsDaos(dbContext)
                Return t.TypeGetCmbList()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns root menu items as VMT_MENU_ITEMS_VO1 for choosing a parent.
    ''' </summary>
    Public Function TmtMenuItemsRootGetCmbList() As List(Of VMT_MENU_ITEMS_VO1) Implements IService.TmtMenuItemsRootGetCmbList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMenuItemsDaos = New TmtMenuItemsDaos(dbContext)
                Return t.RootGetCmbList()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Returns the assemblies for a menu item combo, with no filter.
    ''' </summary>
    Public Function TmtMenuItemsAssembliesGetCmbList() As List(Of VMT_ASSEMBLIES_VO1) Implements IService.TmtMenuItemsAssembliesGetCmbList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMenuItemsDaos = New TmtMenuItemsDaos(dbContext)
                Return t.AssembliesGetCmbList()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "BRAND"

    ''' <summary>
    ''' The DAO takes Skip, Take and SortExpression right after OwnerId and the three text filters
    ''' after them, so the call reorders the arguments rather than passing them as declared.
    ''' </summary>
    Public Function TmtBrandGetList(OwnerId As Long, BRD_CODE As String, BRD_NAME As String, BRD_DESCRIPTION As String,
                                    Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_BRANDS_VO1) Implements IService.TmtBrandGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtBrandDao = New TmtBrandDao(dbContext)
                Return t.GetList(OwnerId, Skip, Take, SortExpression, BRD_CODE, BRD_NAME, BRD_DESCRIPTION)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of TmtBrandGetList; here the filters go to the DAO in their declared order.
    ''' </summary>
    Public Function TmtBrandGetListCount(OwnerId As Long, BRD_CODE As String, BRD_NAME As String, BRD_DESCRIPTION As String) As Integer Implements IService.TmtBrandGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtBrandDao = New TmtBrandDao(dbContext)
                Return t.GetListCount(OwnerId, BRD_CODE, BRD_NAME, BRD_DESCRIPTION)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' OwnerId is passed to the DAO's Insert separately from the view object.
    ''' </summary>
    Public Sub TmtBrandCreate(o As VMT_BRANDS_VO1, OwnerId As Long, UName As String) Implements IService.TmtBrandCreate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtBrandDao = New TmtBrandDao(dbContext)
                t.Insert(o, OwnerId, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a brand by a Long id.
    ''' </summary>
    Public Sub TmtBrandDelete(p_BRD_ID As Long, UName As String) Implements IService.TmtBrandDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtBrandDao = New TmtBrandDao(dbContext)
                t.Delete(p_BRD_ID, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Updates a brand; unlike TmtBrandCreate, no separate OwnerId is passed.
    ''' </summary>
    Public Sub TmtBrandUpdate(o As VMT_BRANDS_VO1, UName As String) Implements IService.TmtBrandUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtBrandDao = New TmtBrandDao(dbContext)
                t.Update(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the brands of one owner for a combo through the DAO's GetListBrand.
    ''' </summary>
    Public Function TmtBrandGetListCmb(OwnerId As Long) As List(Of VMT_BRANDS_VO1) Implements IService.TmtBrandGetListCmb
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtBrandDao = New TmtBrandDao(dbContext)
                Return t.GetListBrand(OwnerId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "PROVIDER"
    ''' <summary>
    ''' PrvId is an optional String defaulting to Nothing and goes to GetListProvider unchanged.
    ''' </summary>
    Public Function TmtProvidersGetListCmb(OwnerId As Long, Optional PrvId As String = Nothing) As List(Of VMT_PROVIDERS_VO1) Implements IService.TmtProvidersGetListCmb

        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtProvidersDao = New TmtProvidersDao(dbContext)
                Return t.GetListProvider(OwnerId, PrvId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TLY_PLATFORMS"

    ''' <summary>
    ''' Returns one platform for a depot and code through SearchViewsDao.
    ''' </summary>
    Public Function TlyPlatformsGetByCode(DepotId As Long, Code As String) As TLY_PLATFORMS Implements IService.TlyPlatformsGetByCode
        Try
            Using dbContext As New MaintenanceContext
                Dim t As SearchViewsDao = New SearchViewsDao(dbContext)
                Return t.GetByCodeTlyPlataforms(DepotId, Code)
            End Using
        Catch ex As Exception

        End Try
    End Function
#End Region

#Region "TLY_TRAFFIC_AREAS"

    ''' <summary>
    ''' Returns one traffic area for a depot and code through SearchViewsDao.
    ''' </summary>
    Public Function TlyTrafficAreasGetByCode(DepotId As Long, Code As String) As TLY_TRAFFIC_AREAS Implements IService.TlyTrafficAreasGetByCode
        Try
            Using dbContext As New MaintenanceContext
                Dim t As SearchViewsDao = New SearchViewsDao(dbContext)
                Return t.GetByCodeTrafficAreas(DepotId, Code)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "TLY_RACK_POSITIONS"

    ''' <summary>
    ''' Returns one rack position for a depot and code as VLY_RACK_POSITIONS_VO1.
    ''' </summary>
    Public Function TlyRackPositionsGetByCode(DepotId As Long, Code As String) As VLY_RACK_POSITIONS_VO1 Implements IService.TlyRackPositionsGetByCode
        Try
            Using dbContext As New MaintenanceContext
                Dim t As SearchViewsDao = New SearchViewsDao(dbContext)
                Return t.GetByCodeTlyRackPositions(DepotId, Code)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "TLY_LOCATION_TYPES"

    ''' <summary>
    ''' Returns every location type from SearchViewsDao, with no filter.
    ''' </summary>
    Public Function TlyLocationTypeCmbList() As List(Of TLY_LOCATION_TYPES) Implements IService.TlyLocationTypeCmbList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As SearchViewsDao = New SearchViewsDao(dbContext)
                Return t.TlyLocationTypeCmbList()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "TOB_PROCESS_ORDER_TYPE"

    ''' <summary>
    ''' Returns the process order types of one owner and depot as entities, for a combo.
    ''' </summary>
    Public Function TobProcessOrderTypeCmbList(OwnerId As Long, DepotId As Long) As List(Of TOB_PROCESS_ORDER_TYPES) Implements IService.TobProcessOrderTypeCmbList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As SearchViewsDao = New SearchViewsDao(dbContext)
                Return t.TobProcessOrderTypeCmbList(OwnerId, DepotId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function


#End Region

#Region "TMT_ITEM_CYCLE_COUNTING"

    ''' <summary>
    ''' The cycle counting operations go through TmtMenuItemsDaos, the same DAO as the menu items;
    ''' this one returns the cycle counting rows of one item.
    ''' </summary>
    Public Function VmtGetListItemCycleCounting(ItemId As Long) As List(Of VMT_ITEM_CYCLE_COUNTING_VO1) Implements IService.VmtGetListItemCycleCounting
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMenuItemsDaos = New TmtMenuItemsDaos(dbContext)
                Return t.GetListItemCycleCounting(ItemId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Returns the scheduler frequencies from TmtMenuItemsDaos, with no filter.
    ''' </summary>
    Public Function VmtGetListFrequencies() As List(Of VMT_SCHDLR_FREQUENCIES_VO1) Implements IService.VmtGetListFrequencies
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMenuItemsDaos = New TmtMenuItemsDaos(dbContext)
                Return t.GetListFrequencies()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Creates a cycle counting record and returns the Decimal the DAO returns. The item, dates,
    ''' alert flag, owner and depot are passed in the declared order.
    ''' </summary>
    Public Function CreateCycleCounting(ICC_ITEM_ID As Decimal, ICC_FRECUENCY As String, ICC_INTERVAL As Decimal, ICC_START_DATE As Date, ICC_END_DATE As Date, ICC_USERTASK As String, ICC_ALERT As Boolean, OwnerId As Decimal, DepotId As Decimal, USERNAME As String) As Decimal Implements IService.CreateCycleCounting
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMenuItemsDaos = New TmtMenuItemsDaos(dbContext)
                Return t.CreateCycleCounting(ICC_ITEM_ID, ICC_FRECUENCY, ICC_INTERVAL, ICC_START_DATE, ICC_END_DATE, ICC_USERTASK, ICC_ALERT, OwnerId, DepotId, USERNAME)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Deletes a cycle counting record by a Decimal id.
    ''' </summary>
    Public Sub DeleteCycleCounting(ICC_ID As Decimal, USERNAME As String) Implements IService.DeleteCycleCounting
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMenuItemsDaos = New TmtMenuItemsDaos(dbContext)
                t.DeleteCycleCounting(ICC_ID, USERNAME)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The id and USERNAME come first, ahead of the item and schedule values, both here and in the
    ''' DAO call; this differs from CreateCycleCounting, which takes the user name last.
    ''' </summary>
    Public Sub UpdateCycleCounting(ICC_ID As Decimal, USERNAME As String, ICC_ITEM_ID As Decimal, ICC_FRECUENCY As String, ICC_INTERVAL As Decimal, ICC_START_DATE As Date, ICC_END_DATE As Date, ICC_USERTASK As String, ICC_ALERT As Boolean) Implements IService.UpdateCycleCounting
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMenuItemsDaos = New TmtMenuItemsDaos(dbContext)
                t.UpdateCycleCounting(ICC_ID, USERNAME, ICC_ITEM_ID, ICC_FRECUENCY, ICC_INTERVAL, ICC_START_DATE, ICC_END_DATE, ICC_USERTASK, ICC_ALERT)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "TOB_PROCESS_ORDER_TYPES"
    ''' <summary>
    ''' Returns one page of process order types, filtered by owner, depot, name and description.
    ''' </summary>
    Public Function TobProcessOrderTypesGetList(OwnerId As Long, DepotId As Long, PotName As String, PotDescription As String,
                                                Skip As Long, Take As Long, SortExpression As String) As List(Of VOB_PROCESS_ORDER_TYPES_VO1) Implements IService.TobProcessOrderTypesGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TobProcessOrderTypeDao = New TobProcessOrderTypeDao(dbContext)
                Return t.GetList(OwnerId, DepotId, PotName, PotDescription, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of TobProcessOrderTypesGetList with the same four filters.
    ''' </summary>
    Public Function TobProcessOrderTypesGetListCount(OwnerId As Long, DepotId As Long, PotName As String, PotDescription As String) As Integer Implements IService.TobProcessOrderTypesGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TobProcessOrderTypeDao = New TobProcessOrderTypeDao(dbContext)
                Return t.GetListCount(OwnerId, DepotId, PotName, PotDescription)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Creates a process order type through the DAO's Create.
    ''' </summary>
    Public Sub TobProcessOrderTypesCreate(o As VOB_PROCESS_ORDER_TYPES_VO1, UName As String) Implements IService.TobProcessOrderTypesCreate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TobProcessOrderTypeDao = New TobProcessOrderTypeDao(dbContext)
                t.Create(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a process order type; the Integer id parameter is named MitId and is passed through
    ''' unchanged.
    ''' </summary>
    Public Sub TobProcessOrderTypesDelete(MitId As Integer, UName As String) Implements IService.TobProcessOrderTypesDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TobProcessOrderTypeDao = New TobProcessOrderTypeDao(dbContext)
                t.Delete(MitId, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Updates a process order type from the view object.
    ''' </summary>
    Public Sub TobProcessOrderTypesUpdate(o As VOB_PROCESS_ORDER_TYPES_VO1, UName As String) Implements IService.TobProcessOrderTypesUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TobProcessOrderTypeDao = New TobProcessOrderTypeDao(dbContext)
                t.Update(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "TOB_STRATEGIES"
    ''' <summary>
    ''' Returns one page of outbound strategies, filtered by owner, depot, id, name, description,
    ''' state and default flag.
    ''' </summary>
    Public Function TobStrategiesGetList(OwnerId As Long, DepotId As Long, StrId As Long, StrName As String, StrDescription As String, StrState As String, StrDefault As String, Skip As Long, Take As Long, SortExpression As String) As List(Of VOB_STRATEGIES_VO1) Implements IService.TobStrategiesGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TobStrategiesDao = New TobStrategiesDao(dbContext)
                Return t.GetList(OwnerId, DepotId, StrId, StrName, StrDescription, StrState, StrDefault, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' Count version of TobStrategiesGetList with the same seven filters.
    ''' </summary>
    Public Function TobStrategiesGetListCount(OwnerId As Long, DepotId As Long, StrId As Long, StrName As String, StrDescription As String, StrState As String, StrDefault As String) As Integer Implements IService.TobStrategiesGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TobStrategiesDao = New TobStrategiesDao(dbContext)
                Return t.GetListCount(OwnerId, DepotId, StrId, StrName, StrDescription, StrState, StrDefault)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the Long that TobStrategiesDao.Create returns, which a caller can use before working
    ''' with strategy lines.
    ''' </summary>
    Public Function TobStrategiesCreate(o As VOB_STRATEGIES_VO1, UName As String) As Long Implements IService.TobStrategiesCreate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TobStrategiesDao = New TobStrategiesDao(dbContext)
                Return t.Create(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Deletes an outbound strategy by an Integer id.
    ''' </summary>
    Public Sub TobStrategiesDelete(StrId As Integer, UName As String) Implements IService.TobStrategiesDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TobStrategiesDao = New TobStrategiesDao(dbContext)
                t.Delete(StrId, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Updates an outbound strategy from the view object.
    ''' </summary>
    Public Sub TobStrategiesUpdate(o As VOB_STRATEGIES_VO1, UName As String) Implements IService.TobStrategiesUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TobStrategiesDao = New TobStrategiesDao(dbContext)
                t.Update(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "TOB_STRATEGY_LINES"
    ''' <summary>
    ''' Returns one page of the lines of one strategy.
    ''' </summary>
    Public Function TobStrategyLinesGetList(SstStretegyId As Long, Skip As Long, Take As Long, SortExpression As String) As List(Of VOB_STRATEGY_LINES_VO1) Implements IService.TobStrategyLinesGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TobStrategyLinesDao = New TobStrategyLinesDao(dbContext)
                Return t.GetList(SstStretegyId, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Counts the lines of one strategy, with no other filter.
    ''' </summary>
    Public Function TobStrategyLinesGetListCount(SstStretegyId As Long) As Integer Implements IService.TobStrategyLinesGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TobStrategyLinesDao = New TobStrategyLinesDao(dbContext)
                Return t.GetListCount(SstStretegyId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Deletes a strategy line by an Integer id.
    ''' </summary>
    Public Sub TobStrategyLinesDelete(SstId As Integer, UName As String) Implements IService.TobStrategyLinesDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TobStrategyLinesDao = New TobStrategyLinesDao(dbContext)
                t.Delete(SstId, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Updates a line from separate values rather than a view object; the From and To dates are
    ''' nullable, so Nothing can be passed for either.
    ''' </summary>
    Public Sub TobStrategyLinesUpdate(SstId As Long, SstStrategyId As Long, SstLineId As Long, SstFrom As Date?, SstTo As Date?, UName As String) Implements IService.TobStrategyLinesUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TobStrategyLinesDao = New TobStrategyLinesDao(dbContext)
                t.Update(SstId, SstStrategyId, SstLineId, SstFrom, SstTo, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the strategies that can be chosen for a line, as VMT_STRATEGIES_VO1, with no filter.
    ''' </summary>
    Public Function TobStrategyLinesGetListTmtStrategies() As List(Of VMT_STRATEGIES_VO1) Implements IService.TobStrategyLinesGetListTmtStrategies
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TobStrategyLinesDao = New TobStrategyLinesDao(dbContext)
                Return t.GetListTmtStrategies()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "TMT_INTERFACES_PROCESS"
    ''' <summary>
    ''' Returns one page of interface process runs. The date bounds are plain Date values, so they
    ''' cannot be Nothing.
    ''' </summary>
    Public Function TmtInterfacesProcessGetList(InpId As Long, IntId As Long, IntName As String, InpInputFile As String, InpDateStart As Date, InpDateEnd As Date, InpsId As Long, InpsName As String, InprId As Long, InprName As String, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_INTERFACE_PROCESS_VO1) Implements IService.TmtInterfacesProcessGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtInterfacesProcessDao = New TmtInterfacesProcessDao(dbContext)
                Return t.GetList(InpId, IntId, IntName, InpInputFile, InpDateStart, InpDateEnd, InpsId, InpsName, InprId, InprName, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of TmtInterfacesProcessGetList with the same ten filters.
    ''' </summary>
    Public Function TmtInterfacesProcessGetListCount(InpId As Long, IntId As Long, IntName As String, InpInputFile As String, InpDateStart As Date, InpDateEnd As Date, InpsId As Long, InpsName As String, InprId As Long, InprName As String) As Integer Implements IService.TmtInterfacesProcessGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtInterfacesProcessDao = New TmtInterfacesProcessDao(dbContext)
                Return t.GetListCount(InpId, IntId, IntName, InpInputFile, InpDateStart, InpDateEnd, InpsId, InpsName, InprId, InprName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the interface definitions from TmtInterfacesProcessDao, with no filter.
    ''' </summary>
    Public Function TmtInterfacesProcessGetListTmtInterface() As List(Of VMT_INTERFACES_VO1) Implements IService.TmtInterfacesProcessGetListTmtInterface
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtInterfacesProcessDao = New TmtInterfacesProcessDao(dbContext)
                Return t.GetListTmtInterface()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' Returns the possible process results from TmtInterfacesProcessDao, with no filter.
    ''' </summary>
    Public Function TmtInterfacesProcessGetListTmtInterfacePrcResults() As List(Of VMT_INTERFACE_PRC_RESULTS_VO1) Implements IService.TmtInterfacesProcessGetListTmtInterfacePrcResults
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtInterfacesProcessDao = New TmtInterfacesProcessDao(dbContext)
                Return t.GetListTmtInterfacePrcResults()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the field rows of one interface as a DataTable. It is not part of IService; the
    ''' interface operation of this name is served through GetInterfacesFields1.
    ''' </summary>
    Public Function GetInterfacesFields(p_inp_interface_id As Integer) As DataTable
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtInterfacesProcessDao = New TmtInterfacesProcessDao(dbContext)
                Return t.GetInterfacesFields(p_inp_interface_id)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' Not the IService implementation despite its name. Optional Longs default to 0 through
    ''' Nothing, strings to Nothing and the Date to Date.MinValue. p_count_query is ByRef, so the
    ''' DAO can return a total alongside the page.
    ''' </summary>
    Public Function GetInterfaceProcessVo1(p_owner_id As Long, p_depot_id As Long, ByRef p_count_query As Long, Optional p_int_id As Long = Nothing, Optional p_inp_input_file As String = Nothing, Optional p_inp_date_start As Date = Nothing, Optional p_inps_id As Long = Nothing, Optional p_inpr_id As Long = Nothing, Optional p_inpf_key As String = Nothing, Optional p_inpf_value As String = Nothing, Optional p_sort_expression As String = Nothing, Optional p_skip As Long = Nothing, Optional p_take As Long = Nothing) As DataTable
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtInterfacesProcessDao = New TmtInterfacesProcessDao(dbContext)
                Return t.GetInterfaceProcessVo1(p_owner_id, p_depot_id, p_count_query, p_int_id, p_inp_input_file,
                                                p_inp_date_start, p_inps_id, p_inpr_id, p_inpf_key, p_inpf_value, p_sort_expression,
                                                p_skip, p_take)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "TMT_INTERFACE_LOGS"
    Public Function TmtInterfaceLogsGetList(InlIntProcessId As Long, InlDescription As Long, Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_INTERFACE_LOGS_VO1) Implements IService.TmtInterfaceLogsGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtInterfaceLogsDao = New TmtInterfaceLogsDao(dbContext)
                Return t.GetList(InlIntProcessId, InlDescription, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function TmtInterfaceLogsGetListCount(InlIntProcessId As Long, InlDescription As Long) As Integer Implements IService.TmtInterfaceLogsGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtInterfaceLogsDao = New TmtInterfaceLogsDao(dbContext)
                Return t.GetListCount(InlIntProcessId, InlDescription)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region


    ''' <summary>
    ''' Same body as GetInterfaceProcessVo1; this is the one the interface implementation below
    ''' calls.
    ''' </summary>
    Public Function GetInterfaceProcessVo11(p_owner_id As Long, p_depot_id As Long, ByRef p_count_query As Long, Optional p_int_id As Long = Nothing, Optional p_inp_input_file As String = Nothing, Optional p_inp_date_start As Date = Nothing, Optional p_inps_id As Long = Nothing, Optional p_inpr_id As Long = Nothing, Optional p_inpf_key As String = Nothing, Optional p_inpf_value As String = Nothing, Optional p_sort_expression As String = Nothing, Optional p_skip As Long = Nothing, Optional p_take As Long = Nothing) As DataTable
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtInterfacesProcessDao = New TmtInterfacesProcessDao(dbContext)
                Return t.GetInterfaceProcessVo1(p_owner_id, p_depot_id, p_count_query, p_int_id, p_inp_input_file,
                                                p_inp_date_start, p_inps_id, p_inpr_id, p_inpf_key, p_inpf_value, p_sort_expression,
                                                p_skip, p_take)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Private implementation of IService.GetInterfaceProcessVo1 that forwards to
    ''' GetInterfaceProcessVo11. Its defaults of 0 equal the Nothing defaults there, and
    ''' p_count_query is ByRef at every level, so the DAO's count reaches the original caller.
    ''' </summary>
    Private Function IService_GetInterfaceProcessVo1(p_owner_id As Long, p_depot_id As Long, ByRef p_count_query As Long, Optional p_int_id As Long = 0, Optional p_inp_input_file As String = Nothing, Optional p_inp_date_start As Date = Nothing, Optional p_inps_id As Long = 0, Optional p_inpr_id As Long = 0, Optional p_inpf_key As String = Nothing, Optional p_inpf_value As String = Nothing, Optional p_sort_expression As String = Nothing, Optional p_skip As Long = 0, Optional p_take As Long = 0) As DataTable Implements IService.GetInterfaceProcessVo1
        Return GetInterfaceProcessVo11(p_owner_id, p_depot_id, p_count_query, p_int_id, p_inp_input_file,
                                                p_inp_date_start, p_inps_id, p_inpr_id, p_inpf_key, p_inpf_value, p_sort_expression,
                                                p_skip, p_take)
    End Function

    ''' <summary>
    ''' Same body as GetInterfacesFields; the interface implementation below calls this copy.
    ''' </summary>
    Public Function GetInterfacesFields1(p_inp_interface_id As Integer) As DataTable
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtInterfacesProcessDao = New TmtInterfacesProcessDao(dbContext)
                Return t.GetInterfacesFields(p_inp_interface_id)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Private implementation of IService.GetInterfacesFields, forwarding to GetInterfacesFields1.
    ''' </summary>
    Private Function IService_GetInterfacesFields(p_inp_interface_id As Integer) As DataTable Implements IService.GetInterfacesFields
        Return GetInterfacesFields1(p_inp_interface_id)
    End Function


#Region "TMT_INTERFACE_PROCESS_VO1"

    ''' <summary>
    ''' Returns one page of the field values of a process run. p_count_query is a ByRef Decimal
    ''' here, not the Long used by GetInterfaceProcessVo1.
    ''' </summary>
    Public Function GetInterfaceProcessFields(p_inp_id As Long, ByRef p_count_query As Decimal, p_sort_expression As String, p_skip As Long, p_take As Long) As DataTable Implements IService.GetInterfaceProcessFields
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtInterfacesProcessDao = New TmtInterfacesProcessDao(dbContext)
                Return t.GetInterfaceProcessFields(p_inp_id, p_count_query, p_sort_expression, p_skip, p_take)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "INTERFACE_INVOICE"

    ''' <summary>
    ''' Runs the invoice import for a Uid through InterfaceItemsDao; the row counts come back ByRef.
    ''' </summary>
    Public Sub InterfaceExecuteImportInvoice(Uid As Decimal, UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer) Implements IService.InterfaceExecuteImportInvoice
        Try
            Using dbContext As New MaintenanceContext
                Dim it As InterfaceItemsDao = New InterfaceItemsDao(dbContext)
                it.ExecuteImportInvoice(Uid, UName, InsertedRows, ReadRows)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Returns the components defined for an item type, through TmtMaterialsMasterDao.
    ''' </summary>
    Function TmtGetListItemComponents(Item_Type_Id As Long) As List(Of VMT_ITEM_COMPONENTS_VO1) Implements IService.TmtGetListItemComponents
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return t.GetListItemComponents(Item_Type_Id)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#Region "TMT_TABLE_NAMES"
    ''' <summary>
    ''' Returns table names as ComboItemTextDto, a text-keyed combo item unlike ComboItemDto.
    ''' </summary>
    Function TmtTableNamesGetByCList() As List(Of ComboItemTextDto) Implements IService.TmtTableNamesGetByCList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtTableNamesDao = New TmtTableNamesDao(dbContext)
                Return t.GetByCList()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the columns of one named table or view as ComboItemTextDto; ObjectName goes to the
    ''' DAO unchanged.
    ''' </summary>
    Function TmtTableNamesGetCListColumns(ObjectName As String) As List(Of ComboItemTextDto) Implements IService.TmtTableNamesGetCListColumns
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtTableNamesDao = New TmtTableNamesDao(dbContext)
                Return t.GetCListColumns(ObjectName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Returns the replenishment locations of one item as VIN_REPLENISH_LOCATIONS_VO2.
    ''' </summary>
    Function TmtGetListReplenishLocations(Mai_Id As Long) As List(Of VIN_REPLENISH_LOCATIONS_VO2) Implements IService.TmtGetListReplenishLocations
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return t.GetListReplenishLocations(Mai_Id)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Deletes a replenishment location; its id parameter is named Itu_Id and is passed to
    ''' DeleteReplenishLocations unchanged.
    ''' </summary>
    Sub TmtMaterialMasterDeleteReplenishLocations(Itu_Id As Decimal?, UName As String) Implements IService.TmtMaterialMasterDeleteReplenishLocations
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                t.DeleteReplenishLocations(Itu_Id, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Updates a replenishment location from the view object.
    ''' </summary>
    Sub TmtMaterialMasterUpdateReplenishLocations(Entity As VIN_REPLENISH_LOCATIONS_VO2, UName As String) Implements IService.TmtMaterialMasterUpdateReplenishLocations
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                t.UpdateReplenishLocations(Entity, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Creates a replenishment location from separate values (owner, depot, location, item and
    ''' minimum and maximum stock) and returns the Long the DAO returns.
    ''' </summary>
    Function TmtMaterialMasterCreateReplenishLocations(p_owner_id As Long, p_depot_id As Long,
                                                       p_location As String, p_mai_id As Long,
                                                       p_stock_min As Decimal, p_stock_max As Decimal,
                                                       UName As String) As Long Implements IService.TmtMaterialMasterCreateReplenishLocations
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return t.CreateReplenishLocations(p_owner_id, p_depot_id, p_location, p_mai_id, p_stock_min, p_stock_max, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#Region "ITEM_CATEGORIES"
    ''' <summary>
    ''' Returns the item categories of an owner and depot through TmtMaterialsMasterDao, while the
    ''' paged category list below uses TmtItemCategoriesDao.
    ''' </summary>
    Function TmtGetListItemCategories(OwnerId As Long, DepotId As Long) As List(Of VMT_ITEM_CATEGORIES_VO1) Implements IService.TmtGetListItemCategories
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtMaterialsMasterDao = New TmtMaterialsMasterDao(dbContext)
                Return t.GetListItemCategories(OwnerId, DepotId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns one page of item categories, filtered by id, owner, depot, code, name, root name and
    ''' description.
    ''' </summary>
    Public Function TmtItemCategoriesGetList(Id As Long, OwnerId As Long, DepotId As Long, Code As String, Name As String, RootName As String, Description As String,
                                             Skip As Long, Take As Long, SortExpression As String) As List(Of VMT_ITEM_CATEGORIES_VO1) Implements IService.TmtItemCategoriesGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtItemCategoriesDao = New TmtItemCategoriesDao(dbContext)
                Return t.GetList(Id, OwnerId, DepotId, Code, Name, RootName, Description, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of TmtItemCategoriesGetList with the same seven filters.
    ''' </summary>
    Public Function TmtItemCategoriesGetListCount(Id As Long, OwnerId As Long, DepotId As Long, Code As String, Name As String, RootName As String, Description As String) As Integer Implements IService.TmtItemCategoriesGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtItemCategoriesDao = New TmtItemCategoriesDao(dbContext)
                Return t.GetListCount(Id, OwnerId, DepotId, Code, Name, RootName, Description)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Creates an item category through the DAO's Create.
    ''' </summary>
    Public Sub TmtItemCategoriesCreate(o As VMT_ITEM_CATEGORIES_VO1, UName As String) Implements IService.TmtItemCategoriesCreate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtItemCategoriesDao = New TmtItemCategoriesDao(dbContext)
                t.Create(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes an item category; the Integer id parameter is named StrId.
    ''' </summary>
    Public Sub TmtItemCategoriesDelete(StrId As Integer, UName As String) Implements IService.TmtItemCategoriesDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtItemCategoriesDao = New TmtItemCategoriesDao(dbContext)
                t.Delete(StrId, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' The category id is passed separately from the view object, so the DAO receives the id it is
    ''' given here rather than one taken from o.
    ''' </summary>
    Public Sub TmtItemCategoriesUpdate(ItcId As Long, o As VMT_ITEM_CATEGORIES_VO1, UName As String) Implements IService.TmtItemCategoriesUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtItemCategoriesDao = New TmtItemCategoriesDao(dbContext)
                t.Update(ItcId, o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Returns the root categories of an owner and depot as VMT_ITEM_CATEGORIES_VO2.
    ''' </summary>
    Public Function RootGetListType(OwnerId As Long, DepotId As Long) As List(Of VMT_ITEM_CATEGORIES_VO2) Implements IService.RootGetListType
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtItemCategoriesDao = New TmtItemCategoriesDao(dbContext)
                Return t.RootGetListType(OwnerId, DepotId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

    ''' <summary>
    ''' The date bounds are Object, so a caller can pass Nothing or a Date; the DAO receives them
    ''' unchanged and its Long result is returned.
    ''' </summary>
    Function sp_fact_inbound_orders(OwnerId As Long, DepotId As Long, p_username As String, p_date_start As Object, p_date_end As Object) As Long Implements IService.sp_fact_inbound_orders
        Try
            Using dbContext As New MaintenanceContext
                Dim t As InterfaceProcessSAPDao = New InterfaceProcessSAPDao(dbContext)

                Return t.sp_fact_inbound_orders(OwnerId, DepotId, p_username, p_date_start, p_date_end)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Outbound counterpart of sp_fact_inbound_orders, with the same Object date bounds and Long
    ''' result.
    ''' </summary>
    Function sp_fact_outbound_orders(OwnerId As Long, DepotId As Long, p_username As String, p_date_start As Object, p_date_end As Object) As Long Implements IService.sp_fact_outbound_orders
        Try
            Using dbContext As New MaintenanceContext
                Dim t As InterfaceProcessSAPDao = New InterfaceProcessSAPDao(dbContext)

                Return t.sp_fact_outbound_orders(OwnerId, DepotId, p_username, p_date_start, p_date_end)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns one page of the inbound result as a DataTable; p_count_query is ByRef, so the DAO's
    ''' total comes back with it.
    ''' </summary>
    Function sp_fact_inbound_orders_vo1(OwnerId As Long, DepotId As Long, p_date_start As Object, p_date_end As Object, Skip As Long, Take As Long, SortExpression As String, ByRef p_count_query As Long) As DataTable Implements IService.sp_fact_inbound_orders_vo1
        Try
            Using dbContext As New MaintenanceContext
                Dim t As InterfaceProcessSAPDao = New InterfaceProcessSAPDao(dbContext)

                Return t.sp_fact_inbound_orders_vo1(OwnerId, DepotId, p_date_start, p_date_end, Skip, Take, SortExpression, p_count_query)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' Outbound counterpart of sp_fact_inbound_orders_vo1, with the same paging and ByRef count.
    ''' </summary>
    Function sp_fact_outbound_orders_vo1(OwnerId As Long, DepotId As Long, p_date_start As Object, p_date_end As Object, Skip As Long, Take As Long, SortExpression As String, ByRef p_count_query As Long) As DataTable Implements IService.sp_fact_outbound_orders_vo1
        Try
            Using dbContext As New MaintenanceContext
                Dim t As InterfaceProcessSAPDao = New InterfaceProcessSAPDao(dbContext)

                Return t.sp_fact_outbound_orders_vo1(OwnerId, DepotId, p_date_start, p_date_end, Skip, Take, SortExpression, p_count_query)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns the outbound task types as entities from SearchViewsDao.
    ''' </summary>
    Function TobGetListTaskTypes() As List(Of TOB_OUTBOUNDTASK_TYPES) Implements IService.TobGetListTaskTypes
        Try
            Using dbContext As New MaintenanceContext
                Dim t As SearchViewsDao = New SearchViewsDao(dbContext)
                Return t.TobGetListTaskTypes()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

#Region "TMT_INBOUND_WORKS"
    ''' <summary>
    ''' Returns one page of inbound works as TMT_INBOUND_WORKS entities rather than view objects.
    ''' </summary>
    Public Function TmtInboundWorksGetList(OwnerId As Long, DepotId As Long, Name As String, Description As String, Skip As Long, Take As Long, SortExpression As String) As List(Of TMT_INBOUND_WORKS) Implements IService.TmtInboundWorksGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtInboundWorksDao = New TmtInboundWorksDao(dbContext)
                Return t.GetList(OwnerId, DepotId, Name, Description, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Count version of TmtInboundWorksGetList with the same four filters.
    ''' </summary>
    Public Function TmtInboundWorksGetListCount(OwnerId As Long, DepotId As Long, Name As String, Description As String) As Integer Implements IService.TmtInboundWorksGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtInboundWorksDao = New TmtInboundWorksDao(dbContext)
                Return t.GetListCount(OwnerId, DepotId, Name, Description)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Creates an inbound work from the entity itself through the DAO's Create.
    ''' </summary>
    Public Sub TmtInboundWorksCreate(o As TMT_INBOUND_WORKS, UName As String) Implements IService.TmtInboundWorksCreate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtInboundWorksDao = New TmtInboundWorksDao(dbContext)
                t.Create(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes an inbound work by an Integer id.
    ''' </summary>
    Public Sub TmtInboundWorksDelete(Id As Integer, UName As String) Implements IService.TmtInboundWorksDelete
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtInboundWorksDao = New TmtInboundWorksDao(dbContext)
                t.Delete(Id, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Updates an inbound work from the entity.
    ''' </summary>
    Public Sub TmtInboundWorksUpdate(o As TMT_INBOUND_WORKS, UName As String) Implements IService.TmtInboundWorksUpdate
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtInboundWorksDao = New TmtInboundWorksDao(dbContext)
                t.Update(o, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Runs the margin items import for a Uid through the DAO's ExecuteImportmarginItems; the row
    ''' counts come back ByRef.
    ''' </summary>
    Sub InterfaceExecuteImportMarginItems(Uid As Decimal, UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer) Implements IService.InterfaceExecuteImportMarginItems
        Try
            Using dbContext As New MaintenanceContext
                Dim it As InterfaceItemsDao = New InterfaceItemsDao(dbContext)
                it.ExecuteImportmarginItems(Uid, UName, InsertedRows, ReadRows)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs the regulatory items import for a Uid through ExecuteImportregulatoryItems; the row
    ''' counts come back ByRef.
    ''' </summary>
    Sub InterfaceRegulatoryImportItems(Uid As Decimal, UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer) Implements IService.InterfaceRegulatoryImportItems
        Try
            Using dbContext As New MaintenanceContext
                Dim it As InterfaceItemsDao = New InterfaceItemsDao(dbContext)
                it.ExecuteImportregulatoryItems(Uid, UName, InsertedRows, ReadRows)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

#Region "VMT_ITEMINBOUND_WORKS"
    ''' <summary>
    ''' Returns the inbound works linked to one item, as VMT_ITEMINBOUND_WORKS_VO2; no paging is
    ''' applied.
    ''' </summary>
    Public Function VmtItemInboundWorksGetList(ItemId As Long) As List(Of VMT_ITEMINBOUND_WORKS_VO2) Implements IService.VmtItemInboundWorksGetList
        Try
            Using dbContext As New MaintenanceContext
                Dim t As VmtItemInboundWorksDao = New VmtItemInboundWorksDao(dbContext)
                Return t.GetList(ItemId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Counts the inbound works linked to one item.
    ''' </summary>
    Public Function VmtItemInboundWorksGetListCount(ItemId As Long) As Integer Implements IService.VmtItemInboundWorksGetListCount
        Try
            Using dbContext As New MaintenanceContext
                Dim t As VmtItemInboundWorksDao = New VmtItemInboundWorksDao(dbContext)
                Return t.GetListCount(ItemId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function


#End Region

#Region "TMT_PRINTERS"
    ''' <summary>
    ''' Returns the printers for a plant and user name, narrowed by Name.
    ''' </summary>
    Public Function TmtPrintersGetListByUser(PlantId As Long, UName As String, Name As String) As List(Of TMT_PRINTERS) Implements IService.TmtPrintersGetListByUser
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtPrintersDao = New TmtPrintersDao(dbContext)
                Return t.GetListByUser(PlantId, UName, Name)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns a single printer for a plant and user name.
    ''' </summary>
    Public Function TmtPrintersGetByUser(PlantId As Long, UName As String) As TMT_PRINTERS Implements IService.TmtPrintersGetByUser
        Try
            Using dbContext As New MaintenanceContext
                Dim t As TmtPrintersDao = New TmtPrintersDao(dbContext)
                Return t.GetByUser(PlantId, UName)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Runs the item locations import for a Uid through InterfaceItemsDao; InsertedRows and
    ''' ReadRows come back ByRef.
    ''' </summary>
    Sub sp_itemlocations_import_wizard(Uid As Decimal, UName As String, ByRef InsertedRows As Integer, ByRef ReadRows As Integer) Implements IService.sp_itemlocations_import_wizard
        Try
            Using dbContext As New MaintenanceContext
                Dim it As InterfaceItemsDao = New InterfaceItemsDao(dbContext)
                it.sp_itemlocations_import_wizard(Uid, UName, InsertedRows, ReadRows)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

End Class
