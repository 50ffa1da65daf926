''' <summary>View VOB_PICKING_TASKLINES_VO1 of ContextOutbound, with the columns the outbound code reads and writes.</summary>
Partial Public Class VOB_PICKING_TASKLINES_VO1
    ''' <summary>
    ''' TPK_ID and TPL_ID are non-nullable Long, while TPL_SEQUENCE can be Nothing, so ordering by
    ''' sequence must place the Nothing rows explicitly.
    ''' </summary>
    Public Property TPK_ID As Long
    Public Property TPL_ID As Long
    Public Property TPL_SEQUENCE As Nullable(Of Long)
    Public Property LPN_CODE As String
    Public Property CONTAINER_CODE As String
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    Public Property MAI_SKU2 As String
    ''' <summary>
    ''' TPL_QTY, TPL_QTY_SELECTED and TPL_QTY_VALIDATED are three separate Nullable Decimal values,
    ''' and nothing in this class keeps them consistent.
    ''' </summary>
    Public Property TPL_QTY As Nullable(Of Decimal)
    Public Property TPL_QTY_SELECTED As Nullable(Of Decimal)
    Public Property LPN_LOCATION As String
    Public Property LPI_LOT As String
    Public Property TPL_QTY_VALIDATED As Nullable(Of Decimal)
    Public Property LPI_QTY As Nullable(Of Decimal)
    Public Property LPI_QTY_AVAILABLE As Nullable(Of Decimal)
    Public Property TPK_CREATED_BY As String
    ''' <summary>
    ''' TPK_CREATED_ON and TPK_MODIFIED_ON are Nullable Date here but String in
    ''' VOB_PICKING_TASKS_VO1, so copying between the two views needs a conversion.
    ''' </summary>
    Public Property TPK_CREATED_ON As Nullable(Of Date)
    Public Property TPK_CURRENTLINE_ID As Nullable(Of Long)
    Public Property TPK_LOCATIONDST As String
    Public Property TPK_LOCATIONDST_ID As Nullable(Of Long)
    Public Property TPK_LOCATIONDST_TYPE As String
    Public Property TPK_MODIFIED_BY As String
    Public Property TPK_MODIFIED_ON As Nullable(Of Date)
    Public Property TPK_PROCESS_ORDER_ID As Nullable(Of Long)
    Public Property TPK_VERSION As Nullable(Of Long)
    ''' <summary>
    ''' TPL_TASK_PROGRESS is a String here but a Nullable Decimal in VOB_PICKING_TASKS_VO1 and VO3.
    ''' </summary>
    Public Property TPL_TASK_PROGRESS As String
End Class
