''' <summary>
''' Tasks per user (VMT_TASKS_USERS_VO2) and their totals per user, type, state and day
''' (VMT_TASKS_USERS_VO3).
''' </summary>
Public Class TmtTaskUsersDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The task states chosen: AllState, or none chosen, gives Nothing (every state); else the codes
    ''' PE pending, AC active, PS paused, WP work in progress, CP complete, CA cancelled.
    ''' </summary>
    Private Shared Function States(AllState As Boolean, PendingState As Boolean, ActiveState As Boolean, PausedState As Boolean, WPState As Boolean, CompleteState As Boolean, CanceledState As Boolean) As List(Of String)
        Dim list As New List(Of String)
        If PendingState Then list.Add("PE")
        If ActiveState Then list.Add("AC")
        If PausedState Then list.Add("PS")
        If WPState Then list.Add("WP")
        If CompleteState Then list.Add("CP")
        If CanceledState Then list.Add("CA")
        If AllState OrElse list.Count = 0 Then Return Nothing
        Return list
    End Function

    ''' <summary>
    ''' The owner's tasks in the depot, by type (0 every type), states, user name and, with
    ''' FilterDate, creation day between DateStart and DateEnd (both whole days).
    ''' </summary>
    Public Function GetListVo2(OwnerId As Long, DepotId As Long, TaskTypeId As Long, AllState As Boolean, PendingState As Boolean, ActiveState As Boolean, PausedState As Boolean, WPState As Boolean, CompleteState As Boolean, CanceledState As Boolean, UserName As String, FilterDate As Boolean, DateStart As Date, DateEnd As Date) As List(Of VMT_TASKS_USERS_VO2)
        Dim st = States(AllState, PendingState, ActiveState, PausedState, WPState, CompleteState, CanceledState)
        Dim AnyState As Boolean = st Is Nothing
        If AnyState Then st = New List(Of String)
        Dim AnyUser As Boolean = String.IsNullOrEmpty(UserName)
        Dim DayEnd As Date = DateEnd.Date.AddDays(1)
        Return (From o In Context.VMT_TASKS_USERS_VO2
                Where o.TSK_OWNER_ID = OwnerId AndAlso o.TSK_DEPOT_ID = DepotId AndAlso (TaskTypeId = 0 OrElse o.TSK_TYPE_ID = TaskTypeId) _
                    AndAlso (AnyState OrElse st.Contains(o.TSK_STATE)) AndAlso (AnyUser OrElse o.USR_NAME = UserName) _
                    AndAlso (Not FilterDate OrElse (o.TSK_CREATED_ON >= DateStart.Date AndAlso o.TSK_CREATED_ON < DayEnd))
                Order By o.USR_NAME, o.TSK_CREATED_ON
                Select o).ToList()
    End Function

    ''' <summary>
    ''' The same filters over the daily totals; the dates bound TSK_DATE, DateEnd being the first
    ''' day left out (the form sends the day after the last one shown).
    ''' </summary>
    Public Function GetListVo3(OwnerId As Long, DepotId As Long, TaskTypeId As Long, AllState As Boolean, PendingState As Boolean, ActiveState As Boolean, PausedState As Boolean, WPState As Boolean, CompleteState As Boolean, CanceledState As Boolean, UName As String, FilterDate As Boolean, DateBegin As Date, DateEnd As Date) As List(Of VMT_TASKS_USERS_VO3)
        Dim st = States(AllState, PendingState, ActiveState, PausedState, WPState, CompleteState, CanceledState)
        Dim AnyState As Boolean = st Is Nothing
        If AnyState Then st = New List(Of String)
        Dim AnyUser As Boolean = String.IsNullOrEmpty(UName)
        Return (From o In Context.VMT_TASKS_USERS_VO3
                Where o.TSK_OWNER_ID = OwnerId AndAlso o.TSK_DEPOT_ID = DepotId AndAlso (TaskTypeId = 0 OrElse o.TSK_TYPE_ID = TaskTypeId) _
                    AndAlso (AnyState OrElse st.Contains(o.TSK_STATE)) AndAlso (AnyUser OrElse o.USR_NAME = UName) _
                    AndAlso (Not FilterDate OrElse (o.TSK_DATE >= DateBegin.Date AndAlso o.TSK_DATE < DateEnd.Date))
                Order By o.TSK_DATE, o.USR_NAME
                Select o).ToList()
    End Function
End Class
