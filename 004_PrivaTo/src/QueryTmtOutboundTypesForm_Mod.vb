' Shows a searchable, paged list of outbound types for the current owner and depot, and lets the
' user add, edit or delete them. On Load the search button is disabled and the cursor set to wait.
' A BackgroundWorker then loads the state list off the UI thread and binds it to the state combo,
' and its completion handler turns the button back on. LoadDatos is the single search path. It
' sends the description, the selected state code and the owner and depot ids to the service for
' one page of rows and for a total count. After any dialog or delete succeeds, LoadDatos runs
' again.
Imports TorreVo
Imports FensaLia

Public Class QueryTmtOutboundTypesForm_Mod
    Implements CCLIDatagridControl

#Region "Vars"

    ''' <summary>
    ''' Set once in the constructor. It supplies the owner and depot ids for every search, the names
    ''' shown in the header labels, and the user name recorded on delete, and it is handed to the
    ''' create/edit form.
    ''' </summary>
    Private ctx As SecurityContext
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance

#End Region

#Region "New"

    ''' <summary>
    ''' SetResources runs here, before Load, so the localized captions are in place before the form
    ''' is first shown.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext)
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
    End Sub

#End Region

#Region "Worker"
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Written in DoWork on the worker thread and read only in RunWorkerCompleted, which runs after
    ''' DoWork has finished, so both handlers can share it without locking.
    ''' </summary>
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)

    ''' <summary>
    ''' RunWorkerAsync throws InvalidOperationException if the worker is still running, so a call
    ''' made while it is busy is dropped.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
            ' We are already busy.  Ignore.
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' This runs off the UI thread, so it must not touch controls. An exception thrown here
            ' arrives as e.Error in RunWorkerCompleted.
            StateTypes = ServiceMaintenance.TlyStateTypes()
        Catch
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' If loading failed, the combo stays unbound. The Return still passes through Finally,
            ' so the search button and cursor are restored anyway.
            If e.Error IsNot Nothing Then
                CCLUtilidades.ShowError(e.Error)
                Return
            End If
            ' With ValueMember set to CODE, CmbState.SelectedValue later yields the state code
            ' that LoadDatos sends as the filter.
            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            ' Selects the first state, when there is one, so the first search sends a state code.
            If StateTypes.Count > 0 Then
                CmbState.SelectedIndex = 0
            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ' Undoes the disabled button and wait cursor set in Load, on both success and failure.
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
            TxtDescription.Focus()
        End Try
    End Sub

#End Region

#Region "Functions"

    Private Sub SetResources()
        ' The search button and the search group share the same resource key.
        Using resx As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = resx.GetString("TmtOutboundTypesNameFrm")
            LblTitle.Text = resx.GetString("TmtOutboundTypesTitleQueryLbl")
            BtnSearch.Text = resx.GetString("AppSearchBtn")
            GrpSearch.Text = resx.GetString("AppSearchBtn")
            LblOwner.Text() = resx.GetString("TmtOwnerNameLbl")
            LblDepot.Text() = resx.GetString("TmtDepotNameLbl")
            LblDescription.Text = resx.GetString("TmtOutboundTypesDescriptionLbl")
            LblState.Text = resx.GetString("TmtOutboundTypesStateLbl")
            LblPathMenu.Text() = resx.GetString("TmtOutboundTypesPathMenuLbl")
        End Using
    End Sub

    Private Sub LoadValuesForm()
        LblOwnerValue.Text = ctx.Owner.OWN_NAME
        LblDepotValue.Text = ctx.Depot.DPT_NAME
        ' Edit and delete stay disabled until a search returns at least one row.
        CCLDatagridControl1.CCLBotonEditar.Enabled = False
        CCLDatagridControl1.CCLBotonEliminar.Enabled = False
    End Sub

#End Region

#Region "Form Events"

    Private Sub QueryTmtOutboundTypesForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Keeps the button off until the worker completes, so a search cannot run before the
            ' state combo is bound.
            BtnSearch.Enabled = False
            Cursor = Cursors.WaitCursor

            LoadValuesForm()
            ' Returns at once. Column setup below continues on the UI thread while the states load
            ' in the background.
            StartWorker1()
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()

        Catch ex As Exception
            Throw
        Finally

        End Try
    End Sub

#End Region

#Region "CCL Datagrid"
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados

    End Sub

    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Try
            ' The first argument of each column is the field name in the row data. OBT_ID is the
            ' one the delete handler reads back as Row("OBT_ID").
            CCLDatagridControl1.AgregarColumnas("OBT_CODE", Util.GetResxMessage("TmtOutboundTypesCodeLbl"), True, GetType(String), TipoCampoDataGridView.CCLTexto, True, True, True, TipoOrden.CCLAscendente, True, False, 80, TorreVo.Controls.TipoDeLetra.CCLNormal)
            CCLDatagridControl1.AgregarColumnas("OBT_CODE2", Util.GetResxMessage("TmtStoresCode2Lbl"), True, GetType(String), TipoCampoDataGridView.CCLTexto, True, True, True, TipoOrden.CCLAscendente, True, False, 80, TorreVo.Controls.TipoDeLetra.CCLNormal)
            CCLDatagridControl1.AgregarColumnas("OBT_DESCRIPTION", Util.GetResxMessage("TmtOutboundTypesDescriptionLbl"), True, GetType(String), TipoCampoDataGridView.CCLTexto, True, True, True, TipoOrden.CCLDescendente, True, False, 150, TorreVo.Controls.TipoDeLetra.CCLNormal)
            CCLDatagridControl1.AgregarColumnas("OBT_STATE", Util.GetResxMessage("TmtOutboundTypesStateLbl"), True, GetType(String), TipoCampoDataGridView.CCLTexto, True, True, True, TipoOrden.CCLDescendente, True, False, 80, TorreVo.Controls.TipoDeLetra.CCLNormal)
            CCLDatagridControl1.AgregarColumnas("OBT_ID", "OBT_ID", True, GetType(Long), TipoCampoDataGridView.CCLTexto, True, False, True, TipoOrden.CCLDescendente, True, False, 80, TorreVo.Controls.TipoDeLetra.CCLNormal)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Initialize is True for a fresh search (button, Enter key, or after add, edit or delete) and
    ''' False when the grid itself requests data. It is passed to CCLPaginacionRegistroInicial to
    ''' pick the starting record.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try
            Dim Description As String = ""
            Dim State As String = ""

            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor

            'Recoger los filtros
            Description = TxtDescription.Text
            ' SelectedValue is Nothing while the combo is unbound or empty, so State is then
            ' Nothing.
            State = CmbState.SelectedValue

            'Consultar por los filtros
            CCLDatagridControl1.DataSource(Of TMT_OUTBOUND_TYPES)(ServiceMaintenance.TmtOutboundTypesGetByFilter(Description, State, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento("")), ServiceMaintenance.TmtOutboundTypesGetByFilterCount(Description, State, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID))
            ' For example, a total of 0 disables edit and delete, and any positive total enables
            ' both.
            If CCLDatagridControl1.CantidadTotalFilasEstimadas > 0 Then
                CCLDatagridControl1.CCLBotonEditar.Enabled = True
                CCLDatagridControl1.CCLBotonEliminar.Enabled = True
            Else
                CCLDatagridControl1.CCLBotonEditar.Enabled = False
                CCLDatagridControl1.CCLBotonEliminar.Enabled = False
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub


    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox

    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            ' Nothing is passed as the row because a new record has none.
            Dim Form As CreateEditTmtOutboundTypesForm_Mod = New CreateEditTmtOutboundTypesForm_Mod(ctx, Util.ActionForm.CREAR, Nothing)
            ' The grid reloads from the start only when the dialog returns OK. A cancelled dialog
            ' leaves the current page as it is.
            If (Form.ShowDialog() = DialogResult.OK) Then
                LoadDatos(True)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            ' Unlike the add handler, this passes the selected row so the dialog edits that
            ' record.
            Dim Form As CreateEditTmtOutboundTypesForm_Mod = New CreateEditTmtOutboundTypesForm_Mod(ctx, Util.ActionForm.EDITAR, Row)
            If (Form.ShowDialog() = DialogResult.OK) Then
                LoadDatos(True)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            Dim result As DialogResult

            Me.Cursor = Cursors.WaitCursor

            Using resx As New Resources.ResXResourceSet(My.Resources.langFile)
                result = MessageBox.Show(resx.GetString("TmtOutboundTypesMsgBoxConfirmDeletedAlert"), resx.GetString("TmtOutboundTypesMsgBoxConfirmAlert"), _
                                         MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                         MessageBoxDefaultButton.Button1)
                ' Nothing happens unless the user answers Yes.
                If (result = DialogResult.Yes) Then
                    ' The service is asked first whether this type may be deleted. Only on True is
                    ' the delete issued, with the current user name. The grid is reloaded before
                    ' the success message so the removed row is already gone.
                    If ServiceMaintenance.TmtOutboundTypesEnabledToDeleted(Row("OBT_ID")) = True Then
                        ServiceMaintenance.TmtOutboundTypesDelete(Row("OBT_ID"), ctx.UserName)
                        LoadDatos(True)
                        MessageBox.Show(Util.GetResxMessage("TmtOutboundTypesMsgBoxSuccessDeletedAlert"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    Else
                        ' When deletion is not allowed, no delete call is made and the grid is
                        ' left unchanged.
                        MessageBox.Show(resx.GetString("TmtOutboundTypesMsgBoxDeletedAlert"), resx.GetString("TmtOutboundTypesMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End Using

        Catch ex As Exception
            ' Unlike the other handlers, errors here are shown through
            ' Util.GetInnerExceptionMessage2 in a plain message box.
            MessageBox.Show(Util.GetInnerExceptionMessage2(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            ' Raised by the grid control itself. It is the only caller that passes False to
            ' LoadDatos.
            LoadDatos(False)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

#End Region

#Region "Keydown"

    ''' <summary>
    ''' Shared by the description box and the state combo. Pressing Enter in either starts a fresh
    ''' search from the first page.
    ''' </summary>
    Private Sub TxtName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtDescription.KeyUp, CmbState.KeyUp
        If e.KeyCode = Keys.Enter Then
            LoadDatos(True)
        End If
    End Sub

#End Region

#Region "Set-Get"

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            ' Same fresh search as the Enter key. LoadDatos already shows its own errors.
            LoadDatos(True)
        Catch ex As Exception
        Finally
        End Try
    End Sub

#End Region

End Class
