''' <summary>View VRP_TMCONNECTED_USERS_VO2 of ContextOutbound; columns as in 001_TorreVo/src/BRIVIVIAContextMenuAsignUserControl.vb.</summary>
Partial Public Class VRP_TMCONNECTED_USERS_VO2
    ''' <summary>
    ''' QTY_TASKS is a non-nullable Long, but TTU_DEPOT_ID and TTU_OWNER_ID are Nullable. A filter
    ''' on depot or owner must handle Nothing.
    ''' </summary>
    Public Property TTU_ID As Long
    Public Property USR_ID As Long
    Public Property USR_NAME As String
    Public Property TTT_NAME As String
    Public Property QTY_TASKS As Long
    Public Property LOG_LOG_TYPE As String
    Public Property LOG_LOG_TYPE_IMG As String
    Public Property USR_DESCRIPTION As String
    Public Property TTU_DEPOT_ID As Nullable(Of Long)
    Public Property TTU_OWNER_ID As Nullable(Of Long)
    Public Property TTT_CODE As String
End Class
