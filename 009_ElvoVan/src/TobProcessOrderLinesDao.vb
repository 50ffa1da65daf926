''' <summary>The orders of a process (TOB_PROCESS_ORDERLINES) through the caller's ContextOutbound.</summary>
Public Class TobProcessOrderLinesDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    ''' <summary>The orders of the process, sorted by the grid's column (SortField, "COLUMN [DESC]").</summary>
    Function GetByProcessIdVo1(ProcessId As Long, SortField As String) As List(Of VOB_PROCESS_ORDERLINES_VO1)
        Dim q = Context.VOB_PROCESS_ORDERLINES_VO1.Where(Function(l) l.POL_PROCESS_ID = ProcessId)
        If Not String.IsNullOrEmpty(SortField) Then q = Util.OrderBy(q, SortField)
        Return q.ToList()
    End Function

    ''' <summary>Which of the orders (comma separated) may join a process: {the valid ids, how many may,
    ''' the orders that may not and why, how many may not}.</summary>
    Function Validate(OrderIds As String) As String()
        Dim Enabled As New ObjectParameter("p_ENABLED", GetType(String)), Valid As New ObjectParameter("p_VALID", GetType(String))
        Dim Disabled As New ObjectParameter("p_DISABLED", GetType(String)), NotValid As New ObjectParameter("p_NOTVALID", GetType(String))
        Context.PK_OUTBOUND_SP_PROCESSED_ORDER(OrderIds, Enabled, Valid, Disabled, NotValid)
        Return {Convert.ToString(Valid.Value), Convert.ToString(Enabled.Value), Convert.ToString(NotValid.Value), Convert.ToString(Disabled.Value)}
    End Function

End Class
