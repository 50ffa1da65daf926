' Data access for outbound orders, built on an Entity Framework context named Context: key lookups
' on the TOB_OUTBOUND_ORDERS table and the VOB_OUTBOUND_ORDERS_VO1 view, entity changes, and calls
' to stored procedures. Create, Update, UpdateState, Delete and UpdInterface stamp the user and
' the database time, and each later change raises OBO_VERSION by one. None of them calls
' SaveChanges, so their edits stay in the context's change tracker until it is saved. The stored
' procedure wrappers report results through ObjectParameter outputs.
Imports System.Data.Entity

Partial Public Class TobOutboundOrdersDao



#Region "GET"

    ''' <summary>
    ''' Returns Nothing when no row matches, or when the matching row has OBO_DELETED set to "Y".
    ''' All three values must match, so the right id under another owner or depot also returns
    ''' Nothing.
    ''' </summary>
    Public Function GetByKey(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Key As Long) As TOB_OUTBOUND_ORDERS
        Try
            Return (From l In Context.TOB_OUTBOUND_ORDERS
                    Where l.OBO_DELETED = "N" AndAlso
                          l.OBO_OWNER_ID = OwnerId AndAlso
                          l.OBO_DEPOT_ID = DepotId AndAlso
                          l.OBO_ID = Key
                    Select l).FirstOrDefault
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Reads from the view, not the table. This query has no deleted-flag condition of its own.
    ''' </summary>
    Public Function GetVo1ByKey(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Key As Long) As VOB_OUTBOUND_ORDERS_VO1
        Try
            Return (From l In Context.VOB_OUTBOUND_ORDERS_VO1
                    Where l.OBO_OWNER_ID = OwnerId AndAlso
                          l.OBO_DEPOT_ID = DepotId AndAlso
                          l.OBO_ID = Key
                    Select l).FirstOrDefault
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Devuelve true si hay al menos 1 orden con el grupo de orden seleccionado
    ''' </summary>
    ''' <param name="OutbounOrderId">Id del grupo de orden de salida</param>
    Public Function EnabledToDeleted(ByVal OutbounOrderId As Long) As Boolean
        Try

            ' OBO_ID is the key that Find uses elsewhere in this class, so the count is 0 or 1.
            ' The result is True only when that order is not deleted and its state is "PE".
            Dim List As IQueryable(Of TOB_OUTBOUND_ORDERS) =
            (From o In Context.TOB_OUTBOUND_ORDERS
             Where o.OBO_ID = OutbounOrderId And
                   o.OBO_DELETED = "N" And o.OBO_STATE = "PE"
             Select o)

            If List.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "Metodos generador"

    Public Function GetUID() As Long
        Try
            ' Reads the next value of the TOB_OUTBOUND_ORDERS_SEQ sequence through the same
            ' context.
            GetUID = Util.GetSequence("TOB_OUTBOUND_ORDERS_SEQ", Context)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Only adds the entity to the context, so the insert happens when the context is saved. An
    ''' OBO_ID of 0 gets a sequence value, and a nonzero id such as 42 is kept as given.
    ''' </summary>
    Public Function Create(ByVal o As TOB_OUTBOUND_ORDERS, ByVal UName As String) As TOB_OUTBOUND_ORDERS
        Try
            'Generating PK
            If o.OBO_ID = 0 Then o.OBO_ID = GetUID()

            'Generating HIST_VO fields
            o.OBO_CREATED_BY = UName
            o.OBO_CREATED_ON = Util.GetCurrentDate(Context)
            o.OBO_MODIFIED_BY = UName
            ' Copies the creation time rather than reading the clock again, so both timestamps of
            ' a new row are equal.
            o.OBO_MODIFIED_ON = o.OBO_CREATED_ON
            ' The version starts at 1 and each later change adds 1. A create followed by two
            ' updates leaves OBO_VERSION at 3.
            o.OBO_VERSION = 1
            o.OBO_DELETED = "N"

            Context.TOB_OUTBOUND_ORDERS.Add(o)

            Return o
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function Update(ByRef o As TOB_OUTBOUND_ORDERS, ByVal UName As String) As TOB_OUTBOUND_ORDERS
        Try
            ' Find looks in tracked entities first, then in the database. If no row has this id it
            ' returns Nothing, and the next assignment throws.
            Dim dbTable As TOB_OUTBOUND_ORDERS = Context.TOB_OUTBOUND_ORDERS.Find(o.OBO_ID)

            'genererar campos de actualizacion
            dbTable.OBO_OUTBOUNDTYPE_ID = o.OBO_OUTBOUNDTYPE_ID
            dbTable.OBO_NOTE = o.OBO_NOTE
            dbTable.OBO_ORDER = o.OBO_ORDER
            dbTable.OBO_ORDER_DATE = o.OBO_ORDER_DATE
            dbTable.OBO_OUTBOUNDTYPE_ID = o.OBO_OUTBOUNDTYPE_ID
            dbTable.OBO_SERVICE_DATE = o.OBO_SERVICE_DATE
            dbTable.OBO_SERVICE_DATE_MIN = o.OBO_SERVICE_DATE_MIN
            dbTable.OBO_SERVICE_DATE_MAX = o.OBO_SERVICE_DATE_MAX
            dbTable.OBO_PRIORITY = o.OBO_PRIORITY
            dbTable.OBO_PURCHASE_ORDER = o.OBO_PURCHASE_ORDER
            dbTable.OBO_ROOT_ID = o.OBO_ROOT_ID
            dbTable.OBO_STORE_ID = o.OBO_STORE_ID
            dbTable.OBO_STATE = o.OBO_STATE
            dbTable.OBO_NOTE = o.OBO_NOTE
            dbTable.OBO_INVOICE = o.OBO_INVOICE
            dbTable.OBO_ORDER2 = o.OBO_ORDER2
            dbTable.OBO_CUSTOMER_ID = o.OBO_CUSTOMER_ID
            dbTable.OBO_STORE_ID = o.OBO_STORE_ID
            dbTable.OBO_STORE_ID = o.OBO_STORE_ID
            dbTable.OBO_STORE_CITY_ID = o.OBO_STORE_CITY_ID
            dbTable.OBO_STORE_PHONE = o.OBO_STORE_PHONE
            dbTable.OBO_STORE_ADDRESS = o.OBO_STORE_ADDRESS
            dbTable.OBO_STORE2_ID = o.OBO_STORE2_ID
            dbTable.OBO_STORE2_CITY_ID = o.OBO_STORE2_CITY_ID
            dbTable.OBO_STORE2_PHONE = o.OBO_STORE2_PHONE
            dbTable.OBO_STORE2_ADDRESS = o.OBO_STORE2_ADDRESS
            dbTable.OBO_VOLUME_VALUE = o.OBO_VOLUME_VALUE
            dbTable.OBO_VOLUME_UOM_ID = o.OBO_VOLUME_UOM_ID
            dbTable.OBO_WEIGHT_VALUE = o.OBO_WEIGHT_VALUE
            dbTable.OBO_WEIGHT_UOM_ID = o.OBO_WEIGHT_UOM_ID

            'generating HIST_VO fields
            dbTable.OBO_MODIFIED_BY = UName
            dbTable.OBO_MODIFIED_ON = Util.GetCurrentDate(Context)
            dbTable.OBO_VERSION += 1
            Return dbTable
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function UpdateState(ByVal OutboundOrderId As Long, ByVal State As String, ByVal UName As String) As TOB_OUTBOUND_ORDERS
        Try
            ' Changes only the state and the audit fields. The state string is stored as given,
            ' without any check.
            Dim dbTable As TOB_OUTBOUND_ORDERS = Context.TOB_OUTBOUND_ORDERS.Find(OutboundOrderId)
            dbTable.OBO_STATE = State

            'generating HIST_VO fields
            dbTable.OBO_MODIFIED_BY = UName
            dbTable.OBO_MODIFIED_ON = Util.GetCurrentDate(Context)
            dbTable.OBO_VERSION += 1
            Return dbTable
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetListIds(ByVal OwnerId As Long, ByVal ListOrderIds As Long()) As List(Of VOB_OUTBOUND_ORDERS_VO1)
        Try
            ' Contains becomes a set test in the query. Ids that are missing or belong to another
            ' owner are left out, and an empty array gives an empty list. For the ids {5, 9, 7},
            ' the rows come back as 9, 7, 5.
            Dim List As IOrderedQueryable(Of VOB_OUTBOUND_ORDERS_VO1) = (From o In Context.VOB_OUTBOUND_ORDERS_VO1
                   Where o.OBO_OWNER_ID = OwnerId And ListOrderIds.Contains(o.OBO_ID)
                   Select o).OrderByDescending(Function(o) o.OBO_ID)

            Return List.ToList
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' A soft delete: the row stays and OBO_DELETED becomes "Y", which GetByKey and
    ''' EnabledToDeleted then filter out.
    ''' </summary>
    Public Sub Delete(ByRef Id As Long, ByVal UName As String)
        Try
            Dim dbTable As TOB_OUTBOUND_ORDERS = Context.TOB_OUTBOUND_ORDERS.Find(Id)

            dbTable.OBO_DELETED = "Y"

            'generating HIST_VO fields
            dbTable.OBO_MODIFIED_BY = UName
            dbTable.OBO_MODIFIED_ON = Util.GetCurrentDate(Context)
            dbTable.OBO_VERSION += 1
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Duplica la orden y devuelve el nuevo ID
    ''' </summary>
    Public Function CopyOutboundOrder(ByVal OutboundOrderId As Long, ByVal User As String) As Long
        Try
            ' The procedure writes the new order id into this output parameter. If it leaves it
            ' unchanged, CLng turns the initial "-1" into -1.
            Dim Msg As New ObjectParameter("p_Msg", "-1")

            Context.PK_OUTBOUND_COPY_OUTORDER(OutboundOrderId, User, Msg)

            Return CLng(Msg.Value)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function UpdInterface(ByVal Row As DataRow, ByVal UName As String) As TOB_OUTBOUND_ORDERS
        Try
            ' Row("OBO_ID") is passed as an Object key, so its type must match the entity key.
            ' Only OBO_INTERFACE and the audit fields change.
            Dim dbTable As TOB_OUTBOUND_ORDERS = Context.TOB_OUTBOUND_ORDERS.Find(Row("OBO_ID"))

            ' The time is read once and stored in d, so the modified time matches the moment this
            ' change was prepared.
            Dim d As Date = Util.GetCurrentDate(Context)

            dbTable.OBO_INTERFACE = Row("OBO_INTERFACE")

            'generating HIST_VO fields
            dbTable.OBO_MODIFIED_BY = UName
            dbTable.OBO_MODIFIED_ON = d
            dbTable.OBO_VERSION += 1
            Return dbTable
        Catch ex As Exception
            Throw
        End Try
    End Function


#End Region

#Region "StoreProcedures"

#Region "Change priority"

    Public Function SpOboPriorityChange(ByVal p_Orders As String, ByVal Value As Long, ByVal User As String) As String()
        ' The "NULL" strings are only initial values. The procedure replaces them with its
        ' outputs.
        Dim PROCESSED As New ObjectParameter("p_PROCESSED", "NULL")
        Dim SKIPPED As New ObjectParameter("p_SKIPPED", "NULL")
        Dim Msg As New ObjectParameter("p_MSG", "NULL")

        Try

            Context.PK_OUTBOUND_SP_OBO_PRIORITY_CHANGE(p_Orders,
                                                       Value,
                                                       User,
                                                       PROCESSED,
                                                       SKIPPED,
                                                       Msg)

            ' Any message other than "EXIT_SUCCESS" becomes the text of the thrown exception. In
            ' that case the counts are not returned.
            If Msg.Value <> "EXIT_SUCCESS" Then Throw New Exception(Msg.Value)

            ' Index 0 holds the processed count and index 1 the skipped count, both as text.
            Return New String() {PROCESSED.Value.ToString, SKIPPED.Value.ToString}
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

#Region "UnFilled Orders"

    ''' <summary>
    ''' No return type is declared, so the String array comes back typed as Object. Callers must
    ''' convert it to reach the processed and skipped values.
    ''' </summary>
    Public Function SpUnfilledOrders(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal OrderId As String, ByVal User As String)


        Dim PROCESSED As New ObjectParameter("p_PROCESSED", "NULL")
        Dim SKIPPED As New ObjectParameter("p_SKIPPED", "NULL")
        Dim Msg As New ObjectParameter("p_MSG", "NULL")

        Try

            Context.PK_OUTBOUND_SP_UNFILLED_ORDERS(OwnerId,
                                                   DepotId,
                                                   OrderId,
                                                   User,
                                                   PROCESSED,
                                                   SKIPPED,
                                                   Msg)

            ' Works the same way as in SpOboPriorityChange: a non-success message is raised as an
            ' exception carrying the procedure's own text.
            If Msg.Value <> "EXIT_SUCCESS" Then Throw New Exception(Msg.Value)

            Return New String() {PROCESSED.Value.ToString, SKIPPED.Value.ToString}
        Catch ex As Exception
            Throw ex
        End Try

    End Function

#End Region

#End Region

End Class
