''' <summary>
''' Plants read through the maintenance context.
''' </summary>
Public Class TmtPlantsDao
    Private Context As ContextMaintenance

    Public Sub New(ByVal Context As ContextMaintenance)
        Me.Context = Context
    End Sub

    Public Function GetById(ByVal PlantId As Long) As TMT_PLANTS
        Return Context.TMT_PLANTS.Find(PlantId)
    End Function
End Class
