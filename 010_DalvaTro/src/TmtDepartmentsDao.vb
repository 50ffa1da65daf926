''' <summary>
''' Departments (regions) of a country, for the city search.
''' </summary>
Public Class TmtDepartmentsDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The placeholder entry first (id 0), then the country's undeleted departments by name; a State
    ''' of Nothing takes every state.
    ''' </summary>
    Public Function GetByCList(CountryId As Long, Optional State As String = Nothing) As List(Of TMT_DEPARTMENTS_VL)
        Dim list As New List(Of TMT_DEPARTMENTS_VL)
        list.Add(New TMT_DEPARTMENTS_VL With {.DEP_NAME = DropDownListFirstValue()(0), .DEP_ID = CLng(DropDownListFirstValue()(1))})
        Dim AnyState As Boolean = State Is Nothing
        list.AddRange(From o In Context.TMT_DEPARTMENTS
                      Where o.DEP_COUNTRY_ID = CountryId AndAlso o.DEP_DELETED = "N" AndAlso (AnyState OrElse o.DEP_STATE = State)
                      Order By o.DEP_NAME
                      Select New TMT_DEPARTMENTS_VL With {.DEP_ID = o.DEP_ID, .DEP_NAME = o.DEP_NAME})
        Return list
    End Function
End Class
