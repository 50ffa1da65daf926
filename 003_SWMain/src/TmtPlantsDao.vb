''' <summary>
''' Lists plants not deleted, optionally limited to one state, sorted by lowercased name.
''' </summary>
Public Class TmtPlantsDao
    Private Context As ContextMain

    Sub New(Context As ContextMain)
        Me.Context = Context
    End Sub

    Public Function GetList(Optional State As String = Nothing) As List(Of TMT_PLANTS)
        Dim q = From o In Context.TMT_PLANTS
                Where o.PLT_DELETED = "N" And (o.PLT_STATE = State Or State Is Nothing)
                Order By o.PLT_NAME.ToLower
        Return q.ToList()
    End Function
End Class
