''' <summary>
''' Builds the fixed list of result-count choices: codes 50, 100, 200 and 0, in that order. Each
''' description is localized from the resource set loaded from My.Resources.langFile.
''' </summary>
Public Class ReportsDao

    Private Context As ContextInventory

    Public Sub New(Context As ContextInventory)
        Me.Context = Context
    End Sub

    Public Function GetResults() As List(Of TMT_GET_RESULTS_VL)
        Try
            GetResults = New List(Of TMT_GET_RESULTS_VL)

            ' The resource set is disposed at End Using, so every lookup happens inside it; a key
            ' missing from the file gives a Nothing description.
            Using resx As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
                Dim oResults50 As TMT_GET_RESULTS_VL = New TMT_GET_RESULTS_VL()
                oResults50.CODE = "50"
                oResults50.DESCRIPTION = resx.GetString("Ddl50ValuesName")
                GetResults.Add(oResults50)

                Dim oResults100 As TMT_GET_RESULTS_VL = New TMT_GET_RESULTS_VL()
                oResults100.CODE = "100"
                oResults100.DESCRIPTION = resx.GetString("Ddl100ValuesName")
                GetResults.Add(oResults100)

                Dim oResults200 As TMT_GET_RESULTS_VL = New TMT_GET_RESULTS_VL()
                oResults200.CODE = "200"
                oResults200.DESCRIPTION = resx.GetString("Ddl200ValuesName")
                GetResults.Add(oResults200)

                Dim oResultsALL As TMT_GET_RESULTS_VL = New TMT_GET_RESULTS_VL()
                ' Code 0 carries the "all" description, matching the DAO methods that return every
                ' row when Skip and Take are both 0.
                oResultsALL.CODE = "0"
                oResultsALL.DESCRIPTION = resx.GetString("DdlAllValuesName")
                GetResults.Add(oResultsALL)
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
