''' <summary>
''' Task types an owner and depot work with and how many tasks of each they allow
''' (TMT_TASKTYPES_CONFIG). Create, Update and Unlink only change the tracked rows; the caller saves
''' the context.
''' </summary>
Public Class TmtTaskTypesConfigDao
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    Public Function GetUID() As Long
        Return GetSequence("TMT_TASKTYPES_CONFIG_SEQ", Context)
    End Function

    ''' <summary>The task types configured for an owner and depot, by task type name.</summary>
    Public Function GetTaskTypesByOwnerAndDepot(OwnerId As Long, DepotId As Long) As List(Of VMT_TASKTYPES_CONFIG_VO1)
        Return (From o In Context.VMT_TASKTYPES_CONFIG_VO1 Where o.TTC_OWNER_ID = OwnerId AndAlso o.TTC_DEPOT_ID = DepotId AndAlso o.TTC_DELETED = "N" Order By o.TTT_NAME Select o).ToList
    End Function

    ''' <summary>The configuration row of a task type for an owner and depot, deleted or not.</summary>
    Public Function GetByTaskTypeId(OwnerId As Long, DepotId As Long, TaskTypeId As Long) As TMT_TASKTYPES_CONFIG
        Return (From o In Context.TMT_TASKTYPES_CONFIG Where o.TTC_OWNER_ID = OwnerId AndAlso o.TTC_DEPOT_ID = DepotId AndAlso o.TTC_TASKTYPE_ID = TaskTypeId Select o).FirstOrDefault
    End Function

    Public Function Create(ByRef o As TMT_TASKTYPES_CONFIG, UName As String) As TMT_TASKTYPES_CONFIG
        If o.TTC_ID = 0 Then o.TTC_ID = GetUID()
        o.TTC_CREATED_BY = UName
        o.TTC_CREATED_ON = GetCurrentDate(Context)
        o.TTC_MODIFIED_BY = UName
        o.TTC_MODIFIED_ON = o.TTC_CREATED_ON
        o.TTC_VERSION = 1
        o.TTC_DELETED = "N"
        Context.TMT_TASKTYPES_CONFIG.Add(o)
        Return o
    End Function

    ''' <summary>Stamps the row as modified by UName and, when TasksQty is given, sets the number of
    ''' tasks allowed. Returns the tracked row.</summary>
    Public Function Update(Id As Long, UName As String, Optional TasksQty As Object = Nothing) As TMT_TASKTYPES_CONFIG
        Dim o = Context.TMT_TASKTYPES_CONFIG.Find(Id)
        If TasksQty IsNot Nothing AndAlso Not IsDBNull(TasksQty) Then o.TTC_TASKS_QTY = CLng(TasksQty)
        o.TTC_MODIFIED_BY = UName
        o.TTC_MODIFIED_ON = GetCurrentDate(Context)
        o.TTC_VERSION += 1
        Return o
    End Function

    ''' <summary>Takes a task type away from the owner and depot (marks its row deleted).</summary>
    Public Sub Unlink(Id As Long, UName As String)
        Dim o = Context.TMT_TASKTYPES_CONFIG.Find(Id)
        o.TTC_DELETED = "Y"
        o.TTC_MODIFIED_BY = UName
        o.TTC_MODIFIED_ON = GetCurrentDate(Context)
        o.TTC_VERSION += 1
    End Sub
End Class
