Public Class TmtCitiesDao
    Private Context As ContextInventory

    Public Sub New(Context As ContextInventory)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The cities that hold at least one plant in the given state (any state when Nothing).
    ''' </summary>
    Public Function GetListOnPlants(Optional State As String = Nothing) As List(Of TMT_CITIES)
        Dim Query = From c In Context.TMT_CITIES
                    Where c.CIT_DELETED = "N" AndAlso
                          Context.TMT_PLANTS.Any(Function(p) p.PLT_CITY_ID = c.CIT_ID AndAlso p.PLT_DELETED = "N" AndAlso (p.PLT_STATE = State Or State Is Nothing))
                    Order By c.CIT_NAME.ToLower
                    Select c
        Return Query.ToList
    End Function
End Class
