''' <summary>
''' Holds one DatagridControlDataSet created in the constructor and fills its paginacion table with
''' page-size choices on request.
''' </summary>
Public Class BRIVIVIADatagridControlModels

    Public dsDataGridControl As DatagridControlDataSet

    Public Sub New()
        'Crea los DataSet
        Me.dsDataGridControl = New DatagridControlDataSet
    End Sub

    Public Function GetPaginacion() As DatagridControlDataSet.paginacionDataTable
        Try
            ' Rows are appended to the same shared table, so each call adds three more and repeats
            ' those from earlier calls.
            dsDataGridControl.paginacion.AddpaginacionRow("50", "50")
            dsDataGridControl.paginacion.AddpaginacionRow("100", "100")
            dsDataGridControl.paginacion.AddpaginacionRow("0", "Todos")
            Return dsDataGridControl.paginacion
        Catch ex As Exception
            Throw ex
        End Try
    End Function


End Class
