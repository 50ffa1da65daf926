''' <summary>
''' Cities, for the plant and depot pickers of QueryHashTables.
''' </summary>
Public Class TmtCitiesDao
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>Cities that hold at least one plant in the given state (any state when State is
    ''' Nothing), by name.</summary>
    Public Function GetListOnPlants(Optional State As String = Nothing) As List(Of TMT_CITIES)
        Return (From c In Context.TMT_CITIES
                Where c.CIT_DELETED = "N" AndAlso Context.TMT_PLANTS.Any(Function(p) p.PLT_CITY_ID = c.CIT_ID AndAlso p.PLT_DELETED = "N" AndAlso (State Is Nothing OrElse p.PLT_STATE = State))
                Order By c.CIT_NAME.ToLower
                Select c).ToList
    End Function
End Class
