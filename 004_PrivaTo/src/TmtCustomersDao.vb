''' <summary>
''' Customers of the import wizard: existing ones by UID, a block of ids, and rows added with ids
''' from that block. Nothing here saves; the caller saves the context.
''' </summary>
Public Class TmtCustomersDao
    Private Context As ContextMaintenance

    Public Sub New(ByVal Context As ContextMaintenance)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The UIDs of the owner's customers not deleted (the import skips UIDs that already exist).
    ''' </summary>
    Public Function GetListInterface(ByVal OwnerId As Long) As List(Of TMT_CUSTOMERS_INT)
        Return (From o In Context.TMT_CUSTOMERS Where o.CST_OWNER_ID = OwnerId AndAlso o.CST_DELETED = "N" Select o.CST_UID).ToList.Select(Function(u) New TMT_CUSTOMERS_INT With {.CST_UID = u}).ToList
    End Function

    ''' <summary>
    ''' Reserves Count ids of the customers sequence and returns the value just before them (the
    ''' import adds one per row before it creates the row).
    ''' </summary>
    Public Function RangeSeq(ByVal Count As Long) As Long
        Dim p_SEQ As New ObjectParameter("P_SEQ", GetType(Decimal))
        Context.PK_MAINTENANCE_SP_TMT_CUSTOMERS_SEQ(Count, p_SEQ)
        Return CLng(p_SEQ.Value)
    End Function

    ''' <summary>
    ''' Adds the customer with id Seq (one of the block RangeSeq reserved) and the audit
    ''' fields at CurrentDate.
    ''' </summary>
    Public Sub CreateMassive(ByRef o As TMT_CUSTOMERS, ByVal UName As String, ByVal Seq As Long, ByVal CurrentDate As Date)
        o.CST_ID = Seq
        o.CST_CREATED_BY = UName
        o.CST_CREATED_ON = CurrentDate
        o.CST_MODIFIED_BY = UName
        o.CST_MODIFIED_ON = CurrentDate
        o.CST_VERSION = 1
        o.CST_DELETED = "N"
        Context.TMT_CUSTOMERS.Add(o)
    End Sub
End Class
