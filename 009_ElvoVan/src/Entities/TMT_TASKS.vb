''' <summary>Table TMT_TASKS of ContextOutbound; columns as in database/tables/TMT_TASKS.sql.</summary>
Partial Public Class TMT_TASKS
    Public Property TSK_ID As Long
    Public Property TSK_OWNER_ID As Long
    Public Property TSK_DEPOT_ID As Long
    Public Property TSK_TYPE_ID As Long
    ''' <summary>
    ''' TSK_USER_ID is nullable, so a task can have no user.
    ''' </summary>
    Public Property TSK_USER_ID As Nullable(Of Long)
    Public Property TSK_STATE As String
    Public Property TSK_PRIORITY As Long
    Public Property TSK_ENABLED_DATE As Nullable(Of Date)
    Public Property TSK_END_DATE As Nullable(Of Date)
    ''' <summary>
    ''' TSK_TOTAL and TSK_PROGRESS are nullable. TSK_PROGRESS / TSK_TOTAL is Nothing if either is
    ''' Nothing, and it throws DivideByZeroException when the total is 0.
    ''' </summary>
    Public Property TSK_TOTAL As Nullable(Of Decimal)
    Public Property TSK_PROGRESS As Nullable(Of Decimal)
    Public Property TSK_CREATED_BY As String
    Public Property TSK_CREATED_ON As Date
    Public Property TSK_DELETED As String
End Class
