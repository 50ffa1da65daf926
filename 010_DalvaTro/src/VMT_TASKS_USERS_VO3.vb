''' <summary>
''' ContextReports: a row of view VMT_TASKS_USERS_VO3.
''' </summary>
Public Class VMT_TASKS_USERS_VO3
    Public Property TSK_OWNER_ID As Long
    Public Property TSK_DEPOT_ID As Long
    Public Property TSK_TYPE_ID As Long
    Public Property TTT_NAME As String
    Public Property USR_NAME As String
    Public Property TSK_STATE As String
    ''' <summary>
    ''' GetListVo3 bounds it with DateEnd as the first day left out.
    ''' </summary>
    Public Property TSK_DATE As Date
    ''' <summary>
    ''' The task count of the group, held as a Decimal.
    ''' </summary>
    Public Property TASKS As Decimal
    Public Property TSK_TOTAL As Decimal?
    Public Property TSK_PROGRESS As Decimal?
End Class
