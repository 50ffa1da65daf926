''' <summary>
''' Task strategies (TMT_STRATEGIES: ordered rules of a task type for an owner and depot) and the
''' outbound strategies offered with them. Create, Update and Delete only change the tracked rows;
''' the caller saves the context.
''' </summary>
Public Class TmtStrategiesDao
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    Public Function GetUID() As Long
        Return GetSequence("TMT_STRATEGIES_SEQ", Context)
    End Function

    Public Function GetByFilter(Optional OwnerId As Long = 0, Optional DepotId As Long = 0, Optional TaskTypeId As Long = 0, Optional State As String = Nothing) As List(Of VMT_STRATEGIES_VO1)
        Return (From o In Context.VMT_STRATEGIES_VO1
                Where o.STR_DELETED = "N" _
                AndAlso (OwnerId = 0 OrElse o.STR_OWNER_ID = OwnerId) _
                AndAlso (DepotId = 0 OrElse o.STR_DEPOT_ID = DepotId) _
                AndAlso (TaskTypeId = 0 OrElse o.STR_TASK_TYPE_ID = TaskTypeId) _
                AndAlso (String.IsNullOrEmpty(State) OrElse o.STR_STATE = State)
                Order By o.STR_NAME
                Select o).ToList
    End Function

    Public Function GetById(Id As Long) As VMT_STRATEGIES_VO1
        Return (From o In Context.VMT_STRATEGIES_VO1 Where o.STR_ID = Id Select o).FirstOrDefault
    End Function

    Public Function GetByVo1Id(Id As Long) As VOB_STRATEGIES_VO1
        Return (From o In Context.VOB_STRATEGIES_VO1 Where o.STR_ID = Id Select o).FirstOrDefault
    End Function

    ''' <summary>The active strategies of an owner and depot for the task type of this code, by
    ''' name, after the "select one" entry.</summary>
    Public Function GetCList(OwnerId As Long, DepotId As Long, CodeTaskType As String) As List(Of TMT_STRATEGIES)
        Dim SortList As New List(Of TMT_STRATEGIES)
        SortList.Add(New TMT_STRATEGIES With {.STR_NAME = DropDownListFirstValue(0), .STR_ID = DropDownListFirstValue(1)})
        For Each o In GetListTmtStrategies(OwnerId, DepotId, CodeTaskType)
            SortList.Add(New TMT_STRATEGIES With {.STR_ID = o.STR_ID, .STR_NAME = o.STR_NAME, .STR_DESCRIPTION = o.STR_DESCRIPTION, .STR_TASK_TYPE_ID = o.STR_TASK_TYPE_ID})
        Next
        Return SortList
    End Function

    ''' <summary>The active task strategies of an owner and depot whose task type has this code.</summary>
    Public Function GetListTmtStrategies(OwnerId As Long, DepotId As Long, CodeTaskType As String) As List(Of VMT_STRATEGIES_VO1)
        Return (From o In Context.VMT_STRATEGIES_VO1
                Where o.STR_DELETED = "N" AndAlso o.STR_STATE = "A" AndAlso o.STR_OWNER_ID = OwnerId AndAlso o.STR_DEPOT_ID = DepotId _
                AndAlso o.TTT_CODE.ToLower = CodeTaskType.ToLower
                Order By o.STR_NAME
                Select o).ToList
    End Function

    ''' <summary>The active outbound strategies of an owner and depot, one entry each (the view
    ''' repeats a strategy for each of its lines). Outbound strategies carry no task type, so
    ''' CodeTaskType narrows nothing here.</summary>
    Public Function GetListStrategies(OwnerId As Long, DepotId As Long, CodeTaskType As String) As List(Of VOB_STRATEGIES_VO1)
        Return (From o In Context.VOB_STRATEGIES_VO1
                Where o.STR_OWNER_ID = OwnerId AndAlso o.STR_DEPOT_ID = DepotId AndAlso o.STR_STATE = "A"
                Select o).ToList.GroupBy(Function(o) o.STR_ID).Select(Function(g) g.First).OrderBy(Function(o) o.STR_NAME).ToList
    End Function

    Public Function Create(ByRef o As TMT_STRATEGIES, UName As String) As TMT_STRATEGIES
        If o.STR_ID = 0 Then o.STR_ID = GetUID()
        o.STR_CREATED_BY = UName
        o.STR_CREATED_ON = GetCurrentDate(Context)
        o.SRT_MODIFIED_BY = UName
        o.STR_MODIFIED_ON = o.STR_CREATED_ON
        o.STR_VERSION = 1
        o.STR_DELETED = "N"
        Context.TMT_STRATEGIES.Add(o)
        Return o
    End Function

    Public Function Update(ByRef o As TMT_STRATEGIES, UName As String) As TMT_STRATEGIES
        Dim s = Context.TMT_STRATEGIES.Find(o.STR_ID)
        s.STR_NAME = o.STR_NAME
        s.STR_DESCRIPTION = o.STR_DESCRIPTION
        s.STR_OWNER_ID = o.STR_OWNER_ID
        s.STR_DEPOT_ID = o.STR_DEPOT_ID
        s.STR_TASK_TYPE_ID = o.STR_TASK_TYPE_ID
        s.STR_STATE = o.STR_STATE
        s.SRT_MODIFIED_BY = UName
        s.STR_MODIFIED_ON = GetCurrentDate(Context)
        s.STR_VERSION += 1
        Return s
    End Function

    Public Sub Delete(ByRef Id As Long, UName As String)
        Dim s = Context.TMT_STRATEGIES.Find(Id)
        s.STR_DELETED = "Y"
        s.SRT_MODIFIED_BY = UName
        s.STR_MODIFIED_ON = GetCurrentDate(Context)
        s.STR_VERSION += 1
    End Sub
End Class
