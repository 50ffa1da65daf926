''' <summary>
''' Task types (TMT_TASK_TYPES) for the rule and task-type configuration screens.
''' </summary>
Public Class TmtTaskTypesDao
    Dim Context As MaintenanceContext
    Public Sub New(ByVal Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>The task types not deleted (whose name contains Name, when given), by name, after
    ''' the "select one" entry.</summary>
    Public Function GetByCList(Name As String) As List(Of TMT_TASK_TYPES)
        Dim SortList As New List(Of TMT_TASK_TYPES)
        SortList.Add(New TMT_TASK_TYPES With {.TTT_NAME = DropDownListFirstValue(0), .TTT_ID = DropDownListFirstValue(1)})
        For Each o In (From t In Context.TMT_TASK_TYPES Where t.TTT_DELETED = "N" AndAlso (String.IsNullOrEmpty(Name) OrElse t.TTT_NAME.ToLower.Contains(Name.ToLower)) Order By t.TTT_NAME
                       Select t.TTT_ID, t.TTT_CODE, t.TTT_NAME, t.TTT_STATE).ToList
            SortList.Add(New TMT_TASK_TYPES With {.TTT_ID = o.TTT_ID, .TTT_CODE = o.TTT_CODE, .TTT_NAME = o.TTT_NAME, .TTT_STATE = o.TTT_STATE})
        Next
        Return SortList
    End Function

    ''' <summary>The task types that the owner and depot have not configured yet (no row of
    ''' TMT_TASKTYPES_CONFIG), whose name contains Name when given.</summary>
    Public Function GetListExceptByOwnerAndDepot(OwnerId As Long, DepotId As Long, Optional Name As String = Nothing) As List(Of TMT_TASK_TYPES)
        Return (From t In Context.TMT_TASK_TYPES
                Where t.TTT_DELETED = "N" _
                AndAlso (String.IsNullOrEmpty(Name) OrElse t.TTT_NAME.ToLower.Contains(Name.ToLower)) _
                AndAlso Not Context.TMT_TASKTYPES_CONFIG.Any(Function(c) c.TTC_TASKTYPE_ID = t.TTT_ID AndAlso c.TTC_OWNER_ID = OwnerId AndAlso c.TTC_DEPOT_ID = DepotId AndAlso c.TTC_DELETED = "N")
                Order By t.TTT_NAME
                Select t).ToList
    End Function
End Class
