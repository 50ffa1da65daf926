Public Class TmtCitiesDao
    Private Context As ContextMain

    Sub New(Context As ContextMain)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Cities that hold at least one plant in the given state (any state when State is Nothing).
    ''' </summary>
    Public Function GetListOnPlants(Optional State As String = Nothing) As List(Of TMT_CITIES)
        Dim q = From c In Context.TMT_CITIES
                Where c.CIT_DELETED = "N" And
                      Context.TMT_PLANTS.Any(Function(p) p.PLT_CITY_ID = c.CIT_ID And p.PLT_DELETED = "N" And (p.PLT_STATE = State Or State Is Nothing))
                Order By c.CIT_NAME.ToLower
        Return q.ToList()
    End Function
End Class
