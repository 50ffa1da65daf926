''' <summary>
''' Countries for the city search.
''' </summary>
Public Class TmtCountriesDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The placeholder entry first (id 0), then the undeleted countries by name; a State of Nothing
    ''' takes every state.
    ''' </summary>
    Public Function GetCList(Optional State As String = Nothing) As List(Of TMT_COUNTRIES_VL)
        Dim list As New List(Of TMT_COUNTRIES_VL)
        list.Add(New TMT_COUNTRIES_VL With {.COU_NAME = DropDownListFirstValue()(0), .COU_ID = CLng(DropDownListFirstValue()(1))})
        Dim AnyState As Boolean = State Is Nothing
        list.AddRange(From o In Context.TMT_COUNTRIES
                      Where o.COU_DELETED = "N" AndAlso (AnyState OrElse o.COU_STATE = State)
                      Order By o.COU_NAME
                      Select New TMT_COUNTRIES_VL With {.COU_ID = o.COU_ID, .COU_NAME = o.COU_NAME})
        Return list
    End Function
End Class
