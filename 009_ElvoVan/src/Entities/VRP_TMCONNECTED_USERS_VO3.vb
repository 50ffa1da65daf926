''' <summary>View VRP_TMCONNECTED_USERS_VO3 of ContextOutbound; columns as in 001_TorreVo/src/BRIVIVIAContextMenuAsignUserControl.vb.</summary>
Partial Public Class VRP_TMCONNECTED_USERS_VO3
    ''' <summary>
    ''' TOTAL_QTY_TASKS is a Long here but a Nullable Decimal in VSC_USERS_TASKS_VO1, so moving it
    ''' across needs a conversion.
    ''' </summary>
    Public Property USR_ID As Long
    Public Property USR_NAME As String
    Public Property LOG_LOG_TYPE As String
    Public Property TOTAL_QTY_TASKS As Long
    Public Property LOG_LOG_TYPE_IMG As String
    Public Property USR_DESCRIPTION As String
    Public Property LOG_OWNER_ID As Nullable(Of Long)
    Public Property LOG_DEPOT_ID As Nullable(Of Long)
End Class
