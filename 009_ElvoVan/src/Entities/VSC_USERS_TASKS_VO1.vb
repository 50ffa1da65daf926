''' <summary>View VSC_USERS_TASKS_VO1 of ContextOutbound; columns as in 001_TorreVo/src/CCLVSC_USERS_TASKS_VO1.vb.</summary>
Partial Public Class VSC_USERS_TASKS_VO1
    ''' <summary>
    ''' The owner and depot IDs here are non-nullable Long, unlike the nullable ones in
    ''' VRP_TMCONNECTED_USERS_VO2. The task counts are Nullable Decimal.
    ''' </summary>
    Public Property TTU_ID As Long
    Public Property USR_ID As Long
    Public Property USR_NAME As String
    Public Property USR_DELETED As String
    Public Property TTT_ID As Long
    Public Property TTU_OWNER_ID As Long
    Public Property TTU_DEPOT_ID As Long
    Public Property TTT_NAME As String
    Public Property TTT_CODE As String
    Public Property QTY_TASKS As Nullable(Of Decimal)
    Public Property TOTAL_QTY_TASKS As Nullable(Of Decimal)
End Class
