Imports System.Resources
''' <summary>
''' Fixed choices of the report screens.
''' </summary>
Public Class ReportsDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' How many rows a page shows: 50, 100, 200, or "0" for all of them.
    ''' </summary>
    Public Function GetResults() As List(Of TMT_GET_RESULTS_VL)
        Dim list As New List(Of TMT_GET_RESULTS_VL)
        Using res As New ResXResourceSet(My.Resources.langFile)
            list.Add(New TMT_GET_RESULTS_VL With {.CODE = "50", .DESCRIPTION = res.GetString("Ddl50ValuesName")})
            list.Add(New TMT_GET_RESULTS_VL With {.CODE = "100", .DESCRIPTION = res.GetString("Ddl100ValuesName")})
            list.Add(New TMT_GET_RESULTS_VL With {.CODE = "200", .DESCRIPTION = res.GetString("Ddl200ValuesName")})
            list.Add(New TMT_GET_RESULTS_VL With {.CODE = "0", .DESCRIPTION = res.GetString("DdlAllValuesName")})
        End Using
        Return list
    End Function
End Class
