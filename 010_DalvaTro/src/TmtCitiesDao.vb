''' <summary>
''' Cities with their department and country, for the city search of the reports.
''' </summary>
Public Class TmtCitiesDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The department's undeleted cities by name. State is the state left out (the search passes
    ''' "I", so disabled cities are not offered); Nothing keeps every state. A DepartmentId of 0 takes
    ''' every department.
    ''' </summary>
    Public Function GetCList(Optional DepartmentId As Long = 0, Optional State As String = "I") As List(Of TMT_CITIES_VL)
        Dim AnyState As Boolean = State Is Nothing
        Return (From o In Context.TMT_CITIES
                Where o.CIT_DELETED = "N" AndAlso (DepartmentId = 0 OrElse o.CIT_DEP_ID = DepartmentId) AndAlso (AnyState OrElse o.CIT_STATE <> State)
                Order By o.CIT_NAME
                Select New TMT_CITIES_VL With {.CIT_ID = o.CIT_ID, .CIT_NAME = o.CIT_NAME}).ToList()
    End Function

    Private Function Query(CountryId As Long, DepartmentId As Long, CityId As Long, Name As String, StateCity As String) As IQueryable(Of TMT_CITIES_V01)
        Dim AnyName As Boolean = String.IsNullOrEmpty(Name)
        Dim NameUp As String = If(Name, "").ToUpper()
        Dim AnyState As Boolean = StateCity Is Nothing
        Return From c In Context.TMT_CITIES
               Join d In Context.TMT_DEPARTMENTS On c.CIT_DEP_ID Equals d.DEP_ID
               Join u In Context.TMT_COUNTRIES On d.DEP_COUNTRY_ID Equals u.COU_ID
               Where c.CIT_DELETED = "N" AndAlso (CountryId = 0 OrElse u.COU_ID = CountryId) _
                   AndAlso (DepartmentId = 0 OrElse d.DEP_ID = DepartmentId) AndAlso (CityId = 0 OrElse c.CIT_ID = CityId) _
                   AndAlso (AnyName OrElse c.CIT_NAME.ToUpper().IndexOf(NameUp) >= 0) AndAlso (AnyState OrElse c.CIT_STATE <> StateCity)
               Select New TMT_CITIES_V01 With {.COU_ID = u.COU_ID, .COU_NAME = u.COU_NAME, .COU_STATE = u.COU_STATE,
                                               .DEP_ID = d.DEP_ID, .DEP_NAME = d.DEP_NAME, .DEP_STATE = d.DEP_STATE,
                                               .CIT_ID = c.CIT_ID, .CIT_NAME = c.CIT_NAME, .CIT_STATE = c.CIT_STATE}
    End Function

    ''' <summary>
    ''' One page (from CurrentIndex, Range rows) of the cities that match, by country, department and
    ''' city name or by SortExpression ("COLUMN [Ascending|Descending]"). Zero ids and an empty name
    ''' are no filter; StateCity is the city state left out.
    ''' </summary>
    Public Function Find(CurrentIndex As Long, Range As Long, Optional CountryId As Long = 0, Optional DepartmentId As Long = 0, Optional CityId As Long = 0, Optional Name As String = Nothing, Optional StateCity As String = Nothing, Optional SortExpression As String = Nothing) As List(Of TMT_CITIES_V01)
        Dim q = Query(CountryId, DepartmentId, CityId, Name, StateCity).OrderBy(Function(o) o.COU_NAME).ThenBy(Function(o) o.DEP_NAME).ThenBy(Function(o) o.CIT_NAME).AsQueryable()
        If Not String.IsNullOrEmpty(SortExpression) Then q = Util.OrderBy(q, SortExpression)
        Return q.Skip(CInt(CurrentIndex)).Take(CInt(Range)).ToList()
    End Function

    ''' <summary>
    ''' How many cities Find pages through for the same filters.
    ''' </summary>
    Public Function FindCount(Optional CountryId As Long = 0, Optional DepartmentId As Long = 0, Optional CityId As Long = 0, Optional Name As String = Nothing, Optional StateCity As String = Nothing) As Long
        Return Query(CountryId, DepartmentId, CityId, Name, StateCity).LongCount()
    End Function

    ''' <summary>
    ''' The city with its department and country, or Nothing for an unknown id.
    ''' </summary>
    Public Function GetCiDeoCou(CityId As Long) As TMT_CIT_DEP_COU
        Return (From o In Query(0, 0, CityId, Nothing, Nothing)
                Select New TMT_CIT_DEP_COU With {.CIT_ID = o.CIT_ID, .CIT_NAME = o.CIT_NAME, .DEP_ID = o.DEP_ID, .DEP_NAME = o.DEP_NAME,
                                                 .COU_ID = o.COU_ID, .COU_NAME = o.COU_NAME}).FirstOrDefault()
    End Function
End Class
