''' <summary>
''' Task types of the maintenance context (the task-types-per-user screen holds one).
''' </summary>
Public Class TmtTaskTypesDao
    Private Context As ContextMaintenance

    Public Sub New(ByVal Context As ContextMaintenance)
        Me.Context = Context
    End Sub

End Class
