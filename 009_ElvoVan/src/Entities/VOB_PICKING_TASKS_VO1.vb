''' <summary>View VOB_PICKING_TASKS_VO1 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_PICKING_TASKS_VO1
    ''' <summary>
    ''' TPK_ID is the only non-nullable column here. Every other key, priority and count can be
    ''' Nothing.
    ''' </summary>
    Public Property TPK_ID As Long
    Public Property TPK_PROCESS_ORDER_ID As Nullable(Of Long)
    Public Property TPK_CURRENTLINE_ID As Nullable(Of Long)
    Public Property TPK_LOCATIONDST_TYPE As String
    Public Property TPK_LOCATIONDST_ID As Nullable(Of Long)
    Public Property TPK_LOCATIONDST As String
    Public Property TSK_ID As Nullable(Of Long)
    ''' <summary>
    ''' TSK_ENABLED_DATE and the TPK_ audit dates are strings here, while VOB_PICKING_TASKLINES_VO1
    ''' holds TPK_CREATED_ON and TPK_MODIFIED_ON as Nullable Date.
    ''' </summary>
    Public Property TSK_ENABLED_DATE As String
    Public Property TSK_STATE As String
    Public Property TSK_PRIORITY As Nullable(Of Long)
    Public Property TSK_USER_ID As Nullable(Of Long)
    Public Property TST_DESCRIPTION As String
    Public Property USR_NAME As String
    ''' <summary>
    ''' TOB_PKTASKLINES_COUNT is Nullable Decimal even though it holds a count, so an integer use
    ''' needs a conversion and a default for Nothing.
    ''' </summary>
    Public Property TOB_PKTASKLINES_COUNT As Nullable(Of Decimal)
    Public Property TPL_QTY As Nullable(Of Decimal)
    Public Property TPL_QTY_SELECTED As Nullable(Of Decimal)
    Public Property TPL_TASK_PROGRESS As Nullable(Of Decimal)
    Public Property TPK_CREATED_BY As String
    Public Property TPK_CREATED_ON As String
    Public Property TPK_MODIFIED_BY As String
    Public Property TPK_MODIFIED_ON As String
    Public Property TPK_VERSION As Nullable(Of Long)
    Public Property TTT_CODE As String
    Public Property TSK_NAME As String
    ''' <summary>
    ''' TPL_ID and TPL_QTY_VALIDATED appear here but not in VOB_PICKING_TASKS_VO3, which is
    ''' otherwise a superset of this class.
    ''' </summary>
    Public Property TPL_ID As Nullable(Of Long)
    Public Property TPL_QTY_VALIDATED As Nullable(Of Decimal)
End Class
