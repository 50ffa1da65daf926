''' <summary>
''' Shows EAN structure records in a paged CCLDatagridControl, filtered by the owner and depot from
''' the security context, the EAN code chosen in the combo and the description text. The constructor
''' sets the captions and fills the combo from the service, and Load registers the grid columns.
''' Search fetches one page plus a total count and hands both to the grid. It runs from the search
''' button, from Enter in either filter, from the grid's CCLConsultarDatos event, after a confirmed
''' delete and when a create or edit form it opened closes. Create and edit open
''' CreateEditEanStructureForm in the same MDI parent with the same context.
''' </summary>
Public Class QueryEanStructureForm_Mod
    Implements TorreVo.CCLIDatagridControl
    ''' <summary>
    ''' Supplies the owner id and depot id to every list and count call, the user name to deletes,
    ''' and is passed on to the create and edit forms.
    ''' </summary>
    Dim ctx As FensaLia.SecurityContext
    Dim service As IService
    Dim cmbEanCode As Boolean
    Private o As VMT_EAN_STRUCTURE_VO1 = New VMT_EAN_STRUCTURE_VO1
    Private SelectedColumnIndex As Integer = 0
    Private SortGlyphDirection As SortOrder = SortOrder.None

    ''' <summary>
    ''' The order matters: InitializeComponent must create the controls before SetResources writes
    ''' to them, and service must be assigned before SetResources calls TmtEansGetCmbList on it.
    ''' </summary>
    Public Sub New(ByRef ctx As FensaLia.SecurityContext)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.ctx = ctx
        Me.service = New Service()
        Me.SetResources()
    End Sub

    ''' <summary>
    ''' The columns are registered here, after the constructor has bound the combo. A failure is
    ''' shown in a message box and the form stays open.
    ''' </summary>
    Private Sub QueryExpnMarginItemForm_Mod_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.LoadColumnas()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' It is not wrapped in a Try, so any exception here, including one from the combo list call,
    ''' escapes the constructor.
    ''' </summary>
    Private Sub SetResources()
        Using rs As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = rs.GetString("TmtEanStructureTitleNameFrm")
            LblTitle.Text = rs.GetString("TmtEanStructureTitleNameFrm")
            BtnSearch.Text = rs.GetString("AppSearchBtn")
            LblCode.Text = rs.GetString("AppCodeLbl")
            LblDescription.Text = rs.GetString("AppDescriptionLbl")
            CmbCode.DataSource = service.TmtEansGetCmbList()
            CmbCode.DisplayMember = "EAN_DESCRIPTION"
            CmbCode.ValueMember = "EAN_ID"
            ' Makes the first combo item the EAN filter for the first search. An empty list makes
            ' this assignment throw ArgumentOutOfRangeException, because index 0 is not below a
            ' count of 0.
            CmbCode.SelectedIndex = 0
            Me.cmbEanCode = False
        End Using
    End Sub

    ''' <summary>
    ''' Passes True as Initialize, which reaches CCLPaginacionRegistroInicial to pick the starting
    ''' record of the page.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            Search(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Flips the clicked column's header glyph. Ascending becomes Descending, and None or
    ''' Descending becomes Ascending. It then reloads with Search(True).
    ''' </summary>
    Private Sub SortDatagridView1(ByRef DGV As DataGridView, sender As Object, e As DataGridViewCellMouseEventArgs)
        Try
            Me.SelectedColumnIndex = e.ColumnIndex
            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
            Search(True)
        Catch ex As Exception
            MessageBox.Show("Error, " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub DataGridView_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)

    End Sub
    
    ''' <summary>
    ''' Errors are shown in a message box and not rethrown, so a caller's own Catch never sees a
    ''' failed search.
    ''' </summary>
    Private Sub Search(Initialize As Boolean)
        Try
            BtnSearch.Enabled = False
            ' The Finally block restores the default cursor and re-enables the button whether the
            ' calls succeed or throw.
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' The count call receives the same combo and description filters as the list, so the
            ' total passed to the grid follows the filter values used for the list. "ESTR_ID Desc"
            ' is handed to CCLOrdenamiento as the ordering argument.
            CCLDatagridControl1.DataSource(Of VMT_EAN_STRUCTURE_VO1) _
                                 (service.TmtEanStructureGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, CmbCode.SelectedValue, Nothing, Nothing, TxtDescription.Text, Me.CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), Me.CCLDatagridControl1.CCLPaginacionCantidadRegistros, Me.CCLDatagridControl1.CCLOrdenamiento("ESTR_ID Desc")), service.TmtEanStructureGetListCount(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, CmbCode.SelectedValue, Nothing, 0, TxtDescription.Text))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Attached to every create and edit form this form opens. It reloads with Initialize False,
    ''' unlike the button and Enter paths, which pass True.
    ''' </summary>
    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs)
        Search(False)
    End Sub

    ''' <summary>
    ''' One handler serves both filter controls. Any key other than Enter is ignored.
    ''' </summary>
    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtDescription.KeyUp, CmbCode.KeyUp
        If e.KeyCode.Equals(Keys.Enter) Then
            Search(True)
        End If
    End Sub

    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados
        Try
            ' The name "btnAbrir" is the string that CCLClickBotones matches on. Images(0) throws
            ' if ImageList1 is empty, and the Catch shows that through ShowError.
            CCLDatagridControl1.AgregarBoton("btnAbrir", "Abrir Documento", ImageList1.Images(0), True)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Registers seven columns by field name. The visible ones take captions from
    ''' Util.GetResxMessage. The four id columns use their field name as header and differ in the
    ''' seventh argument, False instead of True. Only EAN_DESCRIPTION is given TipoOrden.Ascendente.
    ''' </summary>
    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        Try
            ' ESTR_ID comes first: the delete reads the id from column 0 of the current row.
            Me.CCLDatagridControl1.AgregarColumnas("ESTR_ID", "ESTR_ID", True, GetType(System.Decimal), TorreVo.Controls.TipoCampoDataGridView.CampoTexto, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("EAN_DESCRIPTION", Util.GetResxMessage("AppCodeLbl"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.CampoTexto, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("ESTR_DESCRIPTION", Util.GetResxMessage("AppDescriptionLbl"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.CampoTexto, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("ESTR_EAN_LENGTH", Util.GetResxMessage("AppLenghtLbl"), True, GetType(System.Decimal), TorreVo.Controls.TipoCampoDataGridView.CampoTexto, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("ESTR_OWNER_ID", "ESTR_OWNER_ID", True, GetType(System.Decimal), TorreVo.Controls.TipoCampoDataGridView.CampoTexto, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("ESTR_DEPOT_ID", "ESTR_DEPOT_ID", True, GetType(System.Decimal), TorreVo.Controls.TipoCampoDataGridView.CampoTexto, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("ESTR_EAN_ID", "ESTR_EAN_ID", True, GetType(System.Decimal), TorreVo.Controls.TipoCampoDataGridView.CampoTexto, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Public Sub LoadDatos(Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after each background load of the grid. It opens the language resources again to set
    ''' the three visible captions, and it calls ModificarColumna with False and Nothing on each of
    ''' the four id columns.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLBackgroundWorkerRunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles CCLDatagridControl1.CCLBackgroundWorkerRunWorkerCompleted
        Try
            Using rs As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
                CCLDatagridControl1.ModificarColumna("EAN_DESCRIPTION", rs.GetString("AppCodeLbl"))
                CCLDatagridControl1.ModificarColumna("ESTR_DESCRIPTION", rs.GetString("AppDescriptionLbl"))
                CCLDatagridControl1.ModificarColumna("ESTR_EAN_LENGTH", rs.GetString("AppLenghtLbl"))
                CCLDatagridControl1.ModificarColumna("ESTR_ID", False, Nothing)
                CCLDatagridControl1.ModificarColumna("ESTR_OWNER_ID", False, Nothing)
                CCLDatagridControl1.ModificarColumna("ESTR_DEPOT_ID", False, Nothing)
                CCLDatagridControl1.ModificarColumna("ESTR_EAN_ID", False, Nothing)
            End Using
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Buttons are dispatched by the exact name string given to AgregarBoton.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLClickBotones(NombreBoton As String, Row As System.Data.DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell, DatosSeleccioandos As System.Data.DataTable) Handles CCLDatagridControl1.CCLClickBotones
        Try
            Select Case NombreBoton
                Case "btnAbrir"
                Case "dfgfg"
            End Select
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            ' The default button is Button1, the Yes button, so pressing Enter confirms the
            ' delete.
            If MessageBox.Show(Util.GetResxMessage("TmtEanStructureLinesDeleteConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                ' The id is read from the grid's current row, not from the Row argument. With no
                ' current row, CurrentRow is Nothing, and the resulting exception goes to
                ' ShowError without a delete or a refresh. If the delete throws, the refresh and
                ' the success message are skipped.
                service.TmtEanStructureDelete(Me.CCLDatagridControl1.CCLDataGridView.Item(0, Me.CCLDatagridControl1.CCLDataGridView.CurrentRow.Index).Value, ctx.UserName)
                Search(False)
                MessageBox.Show(Util.GetResxMessage("TmtEanStructureLinesDeleteMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A selected cell is required. The Row and the EDIT action go to the child form, and its
    ''' FormClosing reloads this grid. Errors from opening the form go to the inner Catch. The outer
    ''' Catch only sees an error raised while that handler builds its message.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            Try
                If CurrentCell IsNot Nothing Then
                    Dim form As New CreateEditEanStructureForm(ctx, Util.ActionForm.EDIT, Row)
                    form.MdiParent = Me.MdiParent
                    AddHandler form.FormClosing, AddressOf Form2_FormClosing
                    form.Show()
                Else
                    TorreVo.CCLUtilidades.ShowAlert("Es necesario seleccionar un registro")
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Like edit, but it needs no selection. It passes CREATE and Nothing as the row.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            Dim form As New CreateEditEanStructureForm(ctx, Util.ActionForm.CREATE, Nothing)
            form.MdiParent = Me.MdiParent
            AddHandler form.FormClosing, AddressOf Form2_FormClosing
            form.Show()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The grid raises this when it needs data again. The reload passes Initialize False.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Search(False)
    End Sub
    
End Class
