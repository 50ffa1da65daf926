''' <summary>View VOB_OUTBOUND_TASKS_VO1 of ContextOutbound; columns as in 010_DalvaTro/src/VOBs.vb.</summary>
Partial Public Class VOB_OUTBOUND_TASKS_VO1
    Public Property TSK_ID As Long
    Public Property TOB_ID As Long
    Public Property TSK_USER_ID As Long?
    ''' <summary>
    ''' OTP_PACKINGSLIPS and TPS_ORDERS are single String columns, and this class holds no list of
    ''' slips or orders.
    ''' </summary>
    Public Property OTP_PACKINGSLIPS As String
    Public Property TPS_ORDERS As String
    Public Property TTT_NAME As String
    Public Property TSK_OWNER_ID As Long
    Public Property TSK_DEPOT_ID As Long
    Public Property USR_NAME As String
    Public Property TSK_PRIORITY As Long
    Public Property TSK_ENABLED_DATE As Date?
    ''' <summary>
    ''' TSK_ELAPSED_TIME is text, not a TimeSpan, so it can be displayed but must be parsed before
    ''' it is added or compared as a duration.
    ''' </summary>
    Public Property TSK_ELAPSED_TIME As String
    Public Property TSK_STATE As String
    Public Property TSK_CREATED_BY As String
    Public Property TSK_CREATED_ON As Date
    Public Property TSK_MODIFIED_BY As String
    Public Property TSK_MODIFIED_ON As Date
    Public Property TSK_VERSION As Long
    ''' <summary>
    ''' TSK_PROGRESS, TSK_REMAINING, TSK_TOTAL and TSK_PERCENT are nullable Decimals read from the
    ''' view. The class does not compute any one of them from the others.
    ''' </summary>
    Public Property TSK_PROGRESS As Decimal?
    Public Property TSK_REMAINING As Decimal?
    Public Property TSK_TOTAL As Decimal?
    Public Property TSK_PERCENT As Decimal?
    Public Property TOB_LOCATIONDST_TYPE As String
    Public Property TOB_LOCATIONDST_ID As Long?
    Public Property TOB_LOCATIONDST As String
    Public Property OBO_TRACKING_NUMBER As String
    ''' <summary>
    ''' TPS_ID is a plain Long but OBO_ID is nullable, so a task row may have no outbound order.
    ''' </summary>
    Public Property TPS_ID As Long
    Public Property OBO_ID As Nullable(Of Long)
End Class
