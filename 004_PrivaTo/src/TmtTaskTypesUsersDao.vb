''' <summary>
''' The task types each user works in an owner and depot, with their weights. An unlinked task
''' type keeps its row, marked deleted. Nothing here saves; the caller saves the context.
''' </summary>
Public Class TmtTaskTypesUsersDao
    Private Context As ContextMaintenance

    Public Sub New(ByVal Context As ContextMaintenance)
        Me.Context = Context
    End Sub

    Public Function GetUID() As Long
        Return Util.GetSequence("TMT_TASKTYPES_USERS_SEQ", Context)
    End Function

    ''' <summary>
    ''' The user's linked task types in the owner and depot, with the task type's name; a
    ''' TaskTypeId other than 0 keeps only that one.
    ''' </summary>
    Public Function GetTaskTypesByUserId(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal UserId As Long, ByVal TaskTypeId As Long) As List(Of VMT_TASKTYPES_USERS_VO1)
        Return (From o In Context.VMT_TASKTYPES_USERS_VO1
                Where o.TTU_OWNER_ID = OwnerId AndAlso o.TTU_DEPOT_ID = DepotId AndAlso o.TTU_USER_ID = UserId AndAlso o.TTU_DELETED = "N" AndAlso
                      (TaskTypeId = 0 OrElse o.TTU_TASKTYPE_ID = TaskTypeId)
                Order By o.TTT_NAME
                Select o).ToList
    End Function

    ''' <summary>
    ''' The row of that user and task type, deleted or not, or Nothing.
    ''' </summary>
    Public Function GetByUserAndTaskType(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal UserId As Long, ByVal TaskTypeId As Long) As TMT_TASKTYPES_USERS
        Return (From o In Context.TMT_TASKTYPES_USERS
                Where o.TTU_OWNER_ID = OwnerId AndAlso o.TTU_DEPOT_ID = DepotId AndAlso o.TTU_USER_ID = UserId AndAlso o.TTU_TASKTYPE_ID = TaskTypeId
                Select o).FirstOrDefault
    End Function

    Public Function Create(ByRef o As TMT_TASKTYPES_USERS, ByVal UName As String) As TMT_TASKTYPES_USERS
        If o.TTU_ID = 0 Then o.TTU_ID = GetUID()
        o.TTU_CREATED_BY = UName
        o.TTU_CREATED_ON = Util.GetCurrentDate(Context)
        o.TTU_MODIFIED_BY = UName
        o.TTU_MODIFIED_ON = o.TTU_CREATED_ON
        o.TTU_VERSION = 1
        o.TTU_DELETED = "N"
        Context.TMT_TASKTYPES_USERS.Add(o)
        Return o
    End Function

    ''' <summary>
    ''' Marks the row modified by UName and returns it for the caller's changes.
    ''' </summary>
    Public Function Update(ByVal TaskTypeUserId As Long, ByVal UName As String) As TMT_TASKTYPES_USERS
        Dim Current As TMT_TASKTYPES_USERS = Context.TMT_TASKTYPES_USERS.Find(TaskTypeUserId)
        Current.TTU_MODIFIED_BY = UName
        Current.TTU_MODIFIED_ON = Util.GetCurrentDate(Context)
        Current.TTU_VERSION += 1
        Return Current
    End Function

    ''' <summary>
    ''' Sets each live row's weighting to its share (in percent) of the user's total weight.
    ''' </summary>
    Public Sub UpdateWeighting(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal UserId As Long)
        Dim rows = (From o In Context.TMT_TASKTYPES_USERS
                    Where o.TTU_OWNER_ID = OwnerId AndAlso o.TTU_DEPOT_ID = DepotId AndAlso o.TTU_USER_ID = UserId AndAlso o.TTU_DELETED = "N"
                    Select o).ToList
        Dim total As Decimal = rows.Sum(Function(r) CDec(r.TTU_WEIGHT))
        For Each r In rows
            r.TTU_WEIGHTING = If(total = 0, 0D, Math.Round(CDec(r.TTU_WEIGHT) * 100D / total, 2))
        Next
    End Sub

    Public Sub Unlink(ByVal TaskTypeUserId As Long, ByVal UName As String)
        Dim Current As TMT_TASKTYPES_USERS = Context.TMT_TASKTYPES_USERS.Find(TaskTypeUserId)
        If Current Is Nothing Then Exit Sub
        Current.TTU_DELETED = "Y"
        Current.TTU_MODIFIED_BY = UName
        Current.TTU_MODIFIED_ON = Util.GetCurrentDate(Context)
        Current.TTU_VERSION += 1
    End Sub
End Class
