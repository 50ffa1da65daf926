''' <summary>
''' ContextReports: a row of view VMT_TASKS_USERS_VO2.
''' </summary>
Public Class VMT_TASKS_USERS_VO2
    Public Property TSK_ID As Long
    Public Property TSK_OWNER_ID As Long
    Public Property TSK_DEPOT_ID As Long
    Public Property TSK_TYPE_ID As Long
    Public Property TTT_NAME As String
    Public Property USR_NAME As String
    ''' <summary>
    ''' One of the codes PE, AC, PS, WP, CP or CA that GetListVo2 filters on.
    ''' </summary>
    Public Property TSK_STATE As String
    Public Property TSK_PRIORITY As Long
    ''' <summary>
    ''' GetListVo2 bounds it from the start of DateStart to the end of DateEnd.
    ''' </summary>
    Public Property TSK_CREATED_ON As Date
    Public Property TSK_ENABLED_DATE As Date?
    Public Property TSK_END_DATE As Date?
    Public Property TSK_TOTAL As Decimal?
    Public Property TSK_PROGRESS As Decimal?
End Class
