''' <summary>TobProcessOrdersDao: the context it works on, new ids and the procedure that creates or
''' edits a process with its orders.</summary>
Partial Public Class TobProcessOrdersDao

    Public Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    Function GetUID() As Long
        Return Util.GetSequence("TOB_PROCESS_ORDERS_SEQ", Context)
    End Function

    ''' <summary>Creates (Action CREAR) or edits (EDITAR) the process with the orders (comma separated).</summary>
    Sub SpProOrdersAndLines(Action As String, ProcessId As Long, Orders As String, CountOrders As Long, OwnerId As Long, DepotId As Long, Description As String, User As String, StageType As String, StageId As Decimal, ProcessTypeId As Long)
        Dim Msg As New ObjectParameter("p_MSG", GetType(String))
        Context.PK_OUTBOUND_SP_PRO_ORDERS_AND_LINES(Action, ProcessId, ProcessTypeId, Orders, CountOrders, OwnerId, DepotId, Description, StageType, StageId, User, Msg)
        If Msg.Value <> "EXIT_SUCCESS" Then Throw New Exception(Msg.Value)
    End Sub

End Class
