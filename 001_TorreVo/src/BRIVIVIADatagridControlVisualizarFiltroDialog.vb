Public Class BRIVIVIADatagridControlVisualizarFiltroDialog

    Private _DatagridControl As CCLDatagridControl

    Public Sub New(ByVal Filtro As String, ByVal DatagridControl As CCLDatagridControl)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        txtFiltro.Text = Filtro
        Me._DatagridControl = DatagridControl
    End Sub

    Private Sub btnEliminarFiltros_Click(sender As System.Object, e As System.EventArgs) Handles btnEliminarFiltros.Click
        Try
            ' The button's DialogResult is Cancel, so the dialog closes after this handler runs,
            ' even when clearing fails.
            Me._DatagridControl.BorrarFiltros()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub
End Class
