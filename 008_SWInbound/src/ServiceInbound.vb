''' <summary>
''' Opens a new ContextInbound per call and hands on to its DAOs; calls that change data save the
''' context before returning.
''' </summary>
Public Class ServiceInbound
    Implements IServiceInbound

    ''' <summary>
    ''' Hands the filters to the DAO unchanged. PurchaseOrder and Invoice come before the paging
    ''' arguments here but last in the count call. Skip and Take both 0 return all rows.
    ''' </summary>
    Public Function TibInboundOrdersGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Order As String, ByVal ProviderId As Long, ByVal State As String, ByVal ServiceDate As Date?, ByVal Id As Long, ByVal PurchaseOrder As String, ByVal Invoice As String, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional ByVal InboundTypeId As Long = 0, Optional ByVal Note As String = Nothing) As List(Of VIB_INBOUND_ORDERS_VO1) Implements IServiceInbound.TibInboundOrdersGetList
        ' The DAO materialises the list with ToList before Using disposes the context on Return.
        Using c As New ContextInbound
            Return New TibInboundOrdersDao(c).GetList(OwnerId, DepotId, Order, ProviderId, State, ServiceDate, Id, PurchaseOrder, Invoice, Skip, Take, SortExpression, InboundTypeId, Note)
        End Using
    End Function

    ''' <summary>
    ''' Uses the same filters as TibInboundOrdersGetList but has no paging or sort, so a grid can
    ''' work out its page count. The optional arguments default to 0 or Nothing, which turns those
    ''' filters off.
    ''' </summary>
    Public Function TibInboundOrdersCountGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Order As String, ByVal ProviderId As Long, ByVal State As String, ByVal ServiceDate As Date?, ByVal Id As Long, Optional ByVal InboundTypeId As Long = 0, Optional ByVal Note As String = Nothing, Optional ByVal PurchaseOrder As String = Nothing, Optional ByVal Invoice As String = Nothing) As Long Implements IServiceInbound.TibInboundOrdersCountGetList
        Using c As New ContextInbound
            Return New TibInboundOrdersDao(c).GetCount(OwnerId, DepotId, Order, ProviderId, State, ServiceDate, Id, InboundTypeId, Note, PurchaseOrder, Invoice)
        End Using
    End Function

    ''' <summary>
    ''' The list starts with an entry whose code is "" and which stands for any state, so it can
    ''' fill a filter combo directly.
    ''' </summary>
    Public Function TibInboundOrdersGetStates() As List(Of TIB_INBOUNDORDERS_ST) Implements IServiceInbound.TibInboundOrdersGetStates
        Using c As New ContextInbound
            Return New TibInboundOrdersDao(c).GetStates()
        End Using
    End Function

    ''' <summary>
    ''' There is no SaveChanges because the stored procedure does the copy itself.
    ''' </summary>
    Public Function TibInboundOrdersCopy(ByVal InboundOrderId As Long, ByVal User As String) As Long Implements IServiceInbound.TibInboundOrdersCopy
        Using c As New ContextInbound
            Return New TibInboundOrdersDao(c).Copy(InboundOrderId, User)
        End Using
    End Function

    ''' <summary>
    ''' SaveChanges is needed here: Delete only marks the row as deleted in the context, and the
    ''' change would be lost when the context is disposed.
    ''' </summary>
    Public Sub TibInboundOrdersDeleted(ByVal Id As Long, ByVal UName As String) Implements IServiceInbound.TibInboundOrdersDeleted
        Using c As New ContextInbound
            Call New TibInboundOrdersDao(c).Delete(Id, UName)
            c.SaveChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Row must carry IBO_ID and IBO_INTERFACE. The change is saved before the entity returns, so
    ''' the caller gets the new version number.
    ''' </summary>
    Public Function TibInboundOrdersUpdInterface(ByVal Row As DataRow, ByVal UName As String) As TIB_INBOUND_ORDERS Implements IServiceInbound.TibInboundOrdersUpdInterface
        Using c As New ContextInbound
            Dim o = New TibInboundOrdersDao(c).UpdInterface(Row, UName)
            c.SaveChanges()
            Return o
        End Using
    End Function

    ''' <summary>
    ''' Skip 0 and Take 0 return all of the order's lines, ordered by line id when SortExpression is
    ''' empty.
    ''' </summary>
    Public Function TibInboundOrderLinesGetListVO1(ByVal OrderId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String) As List(Of VIB_INBOUND_ORDERLINES_VO1) Implements IServiceInbound.TibInboundOrderLinesGetListVO1
        Using c As New ContextInbound
            Return New TibInboundOrderLinesDao(c).GetListVO1(OrderId, Skip, Take, SortExpression)
        End Using
    End Function

    ''' <summary>
    ''' Counts with the same order filter as TibInboundOrderLinesGetListVO1, without paging, for the
    ''' page count.
    ''' </summary>
    Public Function TibInboundOrderLinesGetListVO1Count(ByVal OrderId As Long) As Long Implements IServiceInbound.TibInboundOrderLinesGetListVO1Count
        Using c As New ContextInbound
            Return New TibInboundOrderLinesDao(c).GetListVO1Count(OrderId)
        End Using
    End Function

    ''' <summary>
    ''' There is no SaveChanges because the procedure does the work itself; a failure message
    ''' reaches the caller as an exception from the DAO.
    ''' </summary>
    Public Function SpEnabledOrders(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal OrderId As String, ByVal User As String) As String() Implements IServiceInbound.SpEnabledOrders
        Using c As New ContextInbound
            Return New TibInboundOrdersDao(c).SpEnabledOrders(OwnerId, DepotId, OrderId, User)
        End Using
    End Function

    ''' <summary>
    ''' Follows the same contract as SpEnabledOrders but runs a different procedure.
    ''' </summary>
    Public Function SpUnfilledOrders(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal OrderId As String, ByVal User As String) As String() Implements IServiceInbound.SpUnfilledOrders
        Using c As New ContextInbound
            Return New TibInboundOrdersDao(c).SpUnfilledOrders(OwnerId, DepotId, OrderId, User)
        End Using
    End Function

    ''' <summary>
    ''' With item 0 and quantity 0 the labels cover the whole order. A single line passes its item
    ''' with the Qty from PrintLabelsInboundOrdersForm, which is at least 1.
    ''' </summary>
    Public Function sp_label_inboundorder(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal p_ibo_id As Long, ByVal p_item_id As Long, ByVal p_qty As Long, ByVal p_username As String) As String Implements IServiceInbound.sp_label_inboundorder
        Using c As New ContextInbound
            Return New TibInboundOrdersDao(c).sp_label_inboundorder(OwnerId, DepotId, p_ibo_id, p_item_id, p_qty, p_username)
        End Using
    End Function

    ''' <summary>
    ''' The first entry has id 0 and means no type, so a combo can offer "-" before the active
    ''' types.
    ''' </summary>
    Public Function TmtInboundTypesGetCList(ByVal OwnerId As Long, ByVal DepotId As Long) As List(Of TMT_INBOUND_TYPES_VL) Implements IServiceInbound.TmtInboundTypesGetCList
        Using c As New ContextInbound
            Return New TmtInboundTypesDao(c).GetCList(OwnerId, DepotId)
        End Using
    End Function

    ''' <summary>
    ''' Goes straight to the DAO; how Uid and Name filter the list is decided there.
    ''' </summary>
    Public Function TmtProvidersGetList(ByVal OwnerId As Long, ByVal Uid As String, ByVal Name As String) As List(Of VMT_PROVIDERS_VO1) Implements IServiceInbound.TmtProvidersGetList
        Using c As New ContextInbound
            Return New TmtProvidersDao(c).GetList(OwnerId, Uid, Name)
        End Using
    End Function

    ''' <summary>
    ''' Page-size choices, from 002's ReportsDao.
    ''' </summary>
    Public Function TmtGetResults() As List(Of TMT_GET_RESULTS_VL) Implements IServiceInbound.TmtGetResults
        ' Opens ContextInventory instead of ContextInbound because ReportsDao is built on that
        ' context.
        Using c As New ContextInventory
            Return New ReportsDao(c).GetResults()
        End Using
    End Function

    ''' <summary>
    ''' The user's default printer at the plant, from 002's TmtPrintersDao.
    ''' </summary>
    Public Function TmtPrintersGetByUser(ByVal PlantId As Long, ByVal UName As String) As TMT_PRINTERS Implements IServiceInbound.TmtPrintersGetByUser
        ' Also opens ContextInventory, the context TmtPrintersDao takes.
        Using c As New ContextInventory
            Return New TmtPrintersDao(c).GetByUser(PlantId, UName)
        End Using
    End Function

    ''' <summary>
    ''' Names of the resources granted to the groups the user belongs to.
    ''' </summary>
    Public Function TscResourcesByUserList(ByVal UName As String) As List(Of String) Implements IServiceInbound.TscResourcesByUserList
        ' The user, group and resource tables are read through ContextSecure.
        Using c As New ContextSecure
            ' Walks from the user to their group memberships, then to the groups' resources; all
            ' four rows must have DELETED = "N". Distinct keeps one name when several groups grant
            ' the same resource, for example two groups both granting "X" give one "X". An unknown
            ' user gives an empty list.
            Return (From u In c.TSC_USERS
                    Join m In c.TSC_GROUP_MEMBERS On m.GRM_MEMBER_ID Equals u.USR_ID
                    Join g In c.TSC_GROUP_RESOURCES On g.GRR_GROUP_ID Equals m.GRM_GROUP_ID
                    Join r In c.TSC_RESOURCES On r.RSC_ID Equals g.GRR_RESOURCE_ID
                    Where u.USR_NAME = UName And u.USR_DELETED = "N" And m.GRM_DELETED = "N" And g.GRR_DELETED = "N" And r.RSC_DELETED = "N"
                    Select r.RSC_NAME Distinct).ToList()
        End Using
    End Function
End Class
