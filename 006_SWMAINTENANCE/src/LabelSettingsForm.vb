' Shows the current owner's label associations in a grid and lets the user open the selected one
' for editing. On load, a BackgroundWorker fetches the list into the asociaciones field. Its
' completion handler then binds the list to the grid and applies the column layout. After the edit
' dialog closes, the list is fetched again on the UI thread instead of through the worker. The
' open button stays disabled until the grid reports a selected row.
Imports SW_MAINTENANCE.SW_MTCE_OBJECTS
Public Class LabelSettingsForm
    Private ctx As FensaLia.SecurityContext
    Dim serviceMantenimiento As New Service
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Private asociaciones As List(Of AsociacionEtiquetaBE)
    Sub New(ByRef _ctx As FensaLia.SecurityContext)
        ' Llamada necesaria para diseñador.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx
    End Sub
    Private Sub ConfiguracionEtiquetasForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The button stays off until SelectionChanged sees a selected row, so it cannot be
            ' clicked before the grid is bound.
            OpenToolStripButton.Enabled = False
            StartWorker1()
        Catch ex As Exception
            MessageBox.Show("Error; " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Public Sub StartWorker1()
        ' Calling RunWorkerAsync while the worker is still running throws
        ' InvalidOperationException, so a second start is ignored instead.
        If BackgroundWorker1.IsBusy Then
            Return
        End If
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object,
    ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' This runs off the UI thread and only fills the field; the grid is bound later in
            ' RunWorkerCompleted. Any exception is rethrown so RunWorkerCompleted receives it
            ' in e.Error.
            asociaciones = serviceMantenimiento.ConsultarAsociacionesEtiquetas(ctx.Owner.OWN_ID)

        Catch
            Throw
        End Try
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object,
       ByVal e As ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' When the fetch fails, the grid stays unbound and no styling is applied.
            If e.Error IsNot Nothing Then
                MessageBox.Show("Error; " & e.Error.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Return
            End If
            ' Binding generates the grid columns, so styling has to come after it.
            DataGridView1.DataSource = asociaciones
            ApplyCustomStyleDataGridView()
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' This reload blocks the UI thread while the service call runs, then reapplies the same layout
    ''' as the worker path.
    ''' </summary>
    Private Sub ActualizarAsociaciones()
        Try
            Me.DataGridView1.DataSource = serviceMantenimiento.ConsultarAsociacionesEtiquetas(ctx.Owner.OWN_ID)
            Me.ApplyCustomStyleDataGridView()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' The name must match a column generated from the bound item's properties.
    ''' </summary>
    Private Sub ApplyCustomStyleDColumn(ByVal ColumnName As String, ByVal Header As String, ByVal Width As Integer, ByVal Index As Integer)
        DataGridView1.Columns(ColumnName).Visible = True
        DataGridView1.Columns(ColumnName).HeaderText = Header
        DataGridView1.Columns(ColumnName).Width = Width
        DataGridView1.Columns(ColumnName).DisplayIndex = Index
    End Sub
    Private Sub ApplyCustomStyleDataGridView()
        ' Ocultar columnas iniciales.
        For Each dc As DataGridViewColumn In DataGridView1.Columns
            dc.Visible = False
        Next

        ' Hiding everything first means only the two columns named below end up visible, in
        ' display order 1 and 2.
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ApplyCustomStyleDColumn("Denominacion", "Denominacion", 180, 1)
        ApplyCustomStyleDColumn("EtiquetaDescriptor", "Etiqueta", 360, 2)
    End Sub

    Private Sub OpenToolStripButton_Click(sender As Object, e As EventArgs) Handles OpenToolStripButton.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            ' Because whole rows are selected, the first selected row's DataBoundItem is the
            ' AsociacionEtiquetaBE behind it.
            Dim cur_row As AsociacionEtiquetaBE = DataGridView1.SelectedRows(0).DataBoundItem
            Using formEdit As EditLabelSettingsForm = New EditLabelSettingsForm(ctx, cur_row)
                formEdit.ShowDialog()
            End Using
            ' The list is reloaded however the dialog was closed, so any saved changes appear.
            ActualizarAsociaciones()
        End If
    End Sub

    ' Cambiar Fila seleccionadas.
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        ' This counts every row in the grid, not just the selected ones.
        LblStatus.Text = DataGridView1.Rows.Count & " registro(s)"
        OpenToolStripButton.Enabled = DataGridView1.SelectedRows.Count > 0
    End Sub
End Class
