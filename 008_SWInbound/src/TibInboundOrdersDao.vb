''' <summary>
''' Inbound order headers on the caller's context. Nothing here saves except the stored procedures:
''' Create, Update, Delete and UpdInterface stay in the context until it is saved.
''' </summary>
Public Class TibInboundOrdersDao
    Private Context As ContextInbound

    Public Sub New(ByVal Context As ContextInbound)
        Me.Context = Context
    End Sub

    Public Function GetByKey(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Key As Long) As TIB_INBOUND_ORDERS
        Return (From l In Context.TIB_INBOUND_ORDERS
                Where l.IBO_DELETED = "N" AndAlso l.IBO_OWNER_ID = OwnerId AndAlso l.IBO_DEPOT_ID = DepotId AndAlso l.IBO_ID = Key
                Select l).FirstOrDefault
    End Function

    ''' <summary>
    ''' The order states by code, after a first entry with code "" that stands for any state.
    ''' </summary>
    Public Function GetStates() As List(Of TIB_INBOUNDORDERS_ST)
        Dim l As New List(Of TIB_INBOUNDORDERS_ST) From {New TIB_INBOUNDORDERS_ST With {.TIB_CODE = "", .TIB_DESCRIPTION = "-"}}
        l.AddRange(From s In Context.TIB_INBOUNDORDERS_ST Order By s.TIB_CODE Select s)
        Return l
    End Function

    Public Function GetUID() As Long
        Return Util.GetSequence("TIB_INBOUND_ORDERS_SEQ", Context)
    End Function

    ''' <summary>
    ''' Orders of the owner and depot; an empty text, a 0 id or a Nothing date leaves that filter off.
    ''' </summary>
    Private Function Filter(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Order As String, ByVal ProviderId As Long, ByVal State As String, ByVal ServiceDate As Date?, ByVal Id As Long, ByVal InboundTypeId As Long, ByVal Note As String, ByVal PurchaseOrder As String, ByVal Invoice As String) As IQueryable(Of VIB_INBOUND_ORDERS_VO1)
        ' Each filter is added only when given: Oracle compares '' as NULL, so a test such as
        ' (Note = "" OrElse ...) in the query itself would never hold.
        Dim q = From o In Context.VIB_INBOUND_ORDERS_VO1 Where o.IBO_OWNER_ID = OwnerId AndAlso o.IBO_DEPOT_ID = DepotId
        If Not String.IsNullOrEmpty(Order) Then q = q.Where(Function(o) o.IBO_ORDER.IndexOf(Order) >= 0)
        If ProviderId <> 0 Then q = q.Where(Function(o) o.IBO_PROVIDER_ID = ProviderId)
        If Not String.IsNullOrEmpty(State) Then q = q.Where(Function(o) o.IBO_STATE = State)
        If ServiceDate IsNot Nothing Then q = q.Where(Function(o) o.IBO_SERVICE_DATE = ServiceDate)
        If Id <> 0 Then q = q.Where(Function(o) o.IBO_ID = Id)
        If InboundTypeId <> 0 Then q = q.Where(Function(o) o.IBO_INBOUNDTYPE_ID = InboundTypeId)
        If Not String.IsNullOrEmpty(Note) Then q = q.Where(Function(o) o.IBO_NOTE.IndexOf(Note) >= 0)
        If Not String.IsNullOrEmpty(PurchaseOrder) Then q = q.Where(Function(o) o.IBO_PURCHASE_ORDER.IndexOf(PurchaseOrder) >= 0)
        If Not String.IsNullOrEmpty(Invoice) Then q = q.Where(Function(o) o.IBO_INVOICE.IndexOf(Invoice) >= 0)
        Return q
    End Function

    ''' <summary>
    ''' One page of the filtered orders, newest first unless SortExpression says otherwise; Skip and
    ''' Take both 0 return every row.
    ''' </summary>
    Public Function GetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Order As String, ByVal ProviderId As Long, ByVal State As String, ByVal ServiceDate As Date?, ByVal Id As Long, ByVal PurchaseOrder As String, ByVal Invoice As String, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, ByVal InboundTypeId As Long, ByVal Note As String) As List(Of VIB_INBOUND_ORDERS_VO1)
        Dim q = Filter(OwnerId, DepotId, Order, ProviderId, State, ServiceDate, Id, InboundTypeId, Note, PurchaseOrder, Invoice)
        q = If(String.IsNullOrEmpty(SortExpression), q.OrderByDescending(Function(o) o.IBO_ID), Util.OrderBy(q, SortExpression))
        If Skip = 0 AndAlso Take = 0 Then Return q.ToList
        Return q.Skip(Skip).Take(Take).ToList
    End Function

    Public Function GetCount(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Order As String, ByVal ProviderId As Long, ByVal State As String, ByVal ServiceDate As Date?, ByVal Id As Long, ByVal InboundTypeId As Long, ByVal Note As String, ByVal PurchaseOrder As String, ByVal Invoice As String) As Long
        Return Filter(OwnerId, DepotId, Order, ProviderId, State, ServiceDate, Id, InboundTypeId, Note, PurchaseOrder, Invoice).LongCount
    End Function

    ''' <summary>
    ''' Stages a new order; the id GetUID reserved is kept, so lines made before the save point to it.
    ''' </summary>
    Public Function Create(ByVal o As TIB_INBOUND_ORDERS, ByVal UName As String) As TIB_INBOUND_ORDERS
        If o.IBO_ID = 0 Then o.IBO_ID = GetUID()
        o.IBO_CREATED_BY = UName
        o.IBO_CREATED_ON = Util.GetCurrentDate(Context)
        o.IBO_MODIFIED_BY = UName
        o.IBO_MODIFIED_ON = o.IBO_CREATED_ON
        o.IBO_VERSION = 1
        o.IBO_DELETED = "N"
        If o.IBO_INTERFACE Is Nothing Then o.IBO_INTERFACE = "N"
        Context.TIB_INBOUND_ORDERS.Add(o)
        Return o
    End Function

    Public Function Update(ByRef o As TIB_INBOUND_ORDERS, ByVal UName As String) As TIB_INBOUND_ORDERS
        ' o is the tracked entity GetByKey gave the form, so its edits are already in the context.
        Dim dbTable As TIB_INBOUND_ORDERS = Context.TIB_INBOUND_ORDERS.Find(o.IBO_ID)
        dbTable.IBO_MODIFIED_BY = UName
        dbTable.IBO_MODIFIED_ON = Util.GetCurrentDate(Context)
        dbTable.IBO_VERSION += 1
        Return dbTable
    End Function

    Public Sub Delete(ByVal Id As Long, ByVal UName As String)
        Dim dbTable As TIB_INBOUND_ORDERS = Context.TIB_INBOUND_ORDERS.Find(Id)
        ' Soft delete: the row stays, but GetByKey and the views skip it.
        dbTable.IBO_DELETED = "Y"
        dbTable.IBO_MODIFIED_BY = UName
        dbTable.IBO_MODIFIED_ON = Util.GetCurrentDate(Context)
        dbTable.IBO_VERSION += 1
    End Sub

    Public Function UpdInterface(ByVal Row As DataRow, ByVal UName As String) As TIB_INBOUND_ORDERS
        Dim dbTable As TIB_INBOUND_ORDERS = Context.TIB_INBOUND_ORDERS.Find(CLng(Row("IBO_ID")))
        Dim d As Date = Util.GetCurrentDate(Context)
        dbTable.IBO_INTERFACE = Row("IBO_INTERFACE")
        dbTable.IBO_INTERFACE_DATE = d
        dbTable.IBO_MODIFIED_BY = UName
        dbTable.IBO_MODIFIED_ON = d
        dbTable.IBO_VERSION += 1
        Return dbTable
    End Function

    ''' <summary>
    ''' Duplica la orden con sus líneas y devuelve el nuevo ID (-1 when the order is not found).
    ''' </summary>
    Public Function Copy(ByVal InboundOrderId As Long, ByVal User As String) As Long
        Return CLng(Context.CallProcedure("PK_INBOUND.SP_COPY_INORDER", {InboundOrderId, User}, "p_MSG")("p_MSG"))
    End Function

    ''' <summary>
    ''' Runs PK_INBOUND.Name over the comma-separated order ids; returns {processed count, skipped
    ''' ids}, or throws with the procedure's message.
    ''' </summary>
    Private Function SpOrders(ByVal Name As String, ByVal OwnerId As Long, ByVal DepotId As Long, ByVal OrderId As String, ByVal User As String) As String()
        Dim r = Context.CallProcedure("PK_INBOUND." & Name, {OwnerId, DepotId, OrderId, User}, "p_PROCESSED", "p_SKIPPED", "p_MSG")
        If r("p_MSG").ToString <> "EXIT_SUCCESS" Then Throw New Exception(r("p_MSG").ToString)
        Return New String() {r("p_PROCESSED").ToString, r("p_SKIPPED").ToString}
    End Function

    Public Function SpEnabledOrders(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal OrderId As String, ByVal User As String) As String()
        Return SpOrders("SP_ENABLED_ORDERS", OwnerId, DepotId, OrderId, User)
    End Function

    Public Function SpUnfilledOrders(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal OrderId As String, ByVal User As String) As String()
        Return SpOrders("SP_UNFILLED_ORDERS", OwnerId, DepotId, OrderId, User)
    End Function

    ''' <summary>
    ''' DPL label text: one label per line of the order when ItemId and Qty are 0, else Qty labels
    ''' of that item.
    ''' </summary>
    Public Function sp_label_inboundorder(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal p_ibo_id As Long, ByVal p_item_id As Long, ByVal p_qty As Long, ByVal p_username As String) As String
        Return Context.CallProcedure("PK_INBOUND.SP_LABEL_INBOUNDORDER", {OwnerId, DepotId, p_ibo_id, p_item_id, p_qty, p_username}, "p_LABELS")("p_LABELS").ToString
    End Function
End Class
