' Lets the user search case records for the owner and depot in the security context, filtering by
' description, code and state, and shows the results in a grid control. On load it disables the
' search button and starts a background worker that fetches state types for the state combo box.
' When the worker finishes, the combo box is bound and search is enabled again; meanwhile the UI
' thread sets up the grid columns. Every search goes through LoadDatos, which asks the service for
' the matching rows and a total count. Add, edit and delete events from the grid open a
' create/edit dialog or a delete confirmation, then reload the grid.
Imports System.ComponentModel
Imports TorreVo
Imports TorreVo.Controls
Imports FensaLia

''' <summary>
''' Implements the grid-control interface, so the grid can call back into LoadColumnas, LoadDatos
''' and the other interface methods.
''' </summary>
Public Class QueryTmtCasesTypesForm_Mod
    Implements CCLIDatagridControl
    ''' <summary>
    ''' Set once in the constructor; its Owner and Depot scope every query, and its UserName is
    ''' passed when deleting.
    ''' </summary>
    Private ctx As SecurityContext
    ''' <summary>
    ''' One service instance serves both the background state-type fetch and the UI-thread queries
    ''' and deletes.
    ''' </summary>
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance

    ''' <summary>
    ''' ctx must not be Nothing, because LoadValuesForm and LoadDatos dereference ctx.Owner and
    ''' ctx.Depot.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
    End Sub

    ''' <summary>
    ''' Loads captions from the resource file; the group box reuses the search button's key, so both
    ''' show the same text.
    ''' </summary>
    Private Sub SetResources()
        Using resxSet As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = resxSet.GetString("TmtCasesNameFrm")
            LblTitle.Text = resxSet.GetString("TmtCasesTitleQueryLbl")
            BtnSearch.Text = resxSet.GetString("AppSearchBtn")
            GrpSearch.Text = resxSet.GetString("AppSearchBtn")
            LblOwner.Text = resxSet.GetString("TmtOwnerNameLbl")
            LblDepot.Text = resxSet.GetString("TmtDepotNameLbl")
            LblDescription.Text = resxSet.GetString("TmtCasesDescriptionLbl")
            LblCode.Text = resxSet.GetString("TmtCasesCodeLbl")
            LblState.Text = resxSet.GetString("TmtCasesStateLbl")
            LblPathMenu.Text = resxSet.GetString("TmtCasesPathMenuLbl")
        End Using

    End Sub

    ' Run the BackgroundWorker once to load the data
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Written by DoWork on a worker thread and read by RunWorkerCompleted on the UI thread; it
    ''' stays Nothing until a fetch succeeds.
    ''' </summary>
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)
    ''' <summary>
    ''' Skips the call while a fetch is running, since RunWorkerAsync throws
    ''' InvalidOperationException on a busy worker.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread, so it touches no controls; a rethrown exception reaches
    ''' RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            StateTypes = ServiceMaintenance.TlyStateTypes()
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. The combo box shows DESCRIPTION and yields CODE as SelectedValue,
    ''' which LoadDatos uses as the state filter. If the fetch failed or returned no rows, binding
    ''' or selecting index 0 throws, and the empty Catch stops it. Finally still re-enables search
    ''' and resets the cursor, so the form is not left in the waiting state.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then
                CCLUtilidades.ShowError(e.Error)
            End If
            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            CmbState.SelectedIndex = 0
        Catch
        Finally
            Me.BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            TxtDescription.Focus()
        End Try

    End Sub


    ''' <summary>
    ''' The worker runs in parallel with the column setup below. The search button stays disabled
    ''' until RunWorkerCompleted, so the button cannot search before the state combo box is filled.
    ''' </summary>
    Private Sub QueryTmtCasesTypesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            StartWorker1()

        LoadValuesForm()

        ' Carga las columnas en la grilla
        LoadColumnas()
        ' Carga los datos de las opciones que componen el ComboBox de TipoSeleccion
        LoadDetalleColumnasTipoComboBox()
        ' Carga los botones personalizados que el usuario desee
        LoadBotonesPersonalizados()
        Catch ex As Exception
            ' Rethrows, so a failure in the column or label setup surfaces from the Load event
            ' itself.
            Throw
        End Try


    End Sub

    ''' <summary>
    ''' Edit and delete stay disabled until LoadDatos finds at least one row.
    ''' </summary>
    Private Sub LoadValuesForm()
        CCLDatagridControl1.CCLBotonEditar.Enabled = False
        CCLDatagridControl1.CCLBotonEliminar.Enabled = False

        LblOwnerValue.Text = Me.ctx.Owner.OWN_NAME
        LblDepotValue.Text = Me.ctx.Depot.DPT_NAME
    End Sub

    ''' <summary>
    ''' Enter starts a new search with Initialize True, the same as the search button.
    ''' </summary>
    Private Sub TxtDescription_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtDescription.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Carga la información en la grilla
            LoadDatos(True)
        End If
    End Sub

    ''' <summary>
    ''' Left empty: this form adds no custom buttons.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados
    End Sub

    ''' <summary>
    ''' Every call differs only in field, header text, type and sort direction, except the last
    ''' five. Those use the field name as the header and pass False as the seventh argument. The
    ''' CSE_ID column must be present, because the delete handler reads Row.Item("CSE_ID").
    ''' </summary>
    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Try
            CCLDatagridControl1.AgregarColumnas("CSE_CODE", Util.GetResxMessage("TmtCasesCodeLbl"), True, GetType(String), TipoCampoDataGridView.TextBox, True, True, True, TipoOrden.Ascendente, True, True, 80, TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CSE_DESCRIPTION", Util.GetResxMessage("TmtCasesDescriptionLbl"), True, GetType(String), TipoCampoDataGridView.TextBox, True, True, True, TipoOrden.Descendente, True, True, 80, TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CSE_WIDTH", Util.GetResxMessage("TmtCasesWidthLbl"), True, GetType(Decimal), TipoCampoDataGridView.TextBox, True, True, True, TipoOrden.Descendente, True, True, 80, TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CSE_HEIGHT", Util.GetResxMessage("TmtCasesHeightLbl"), True, GetType(Decimal), TipoCampoDataGridView.TextBox, True, True, True, TipoOrden.Descendente, True, True, 80, TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CSE_DEPTH", Util.GetResxMessage("TmtCasesDepthLbl"), True, GetType(Decimal), TipoCampoDataGridView.TextBox, True, True, True, TipoOrden.Descendente, True, True, 80, TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CSE_VOLUME", Util.GetResxMessage("TmtCasesVolumeLbl"), True, GetType(Decimal), TipoCampoDataGridView.TextBox, True, True, True, TipoOrden.Descendente, True, True, 80, TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("UOM_DESCRIPTION", Util.GetResxMessage("TinUomsDescriptionLbl"), True, GetType(String), TipoCampoDataGridView.TextBox, True, True, True, TipoOrden.Descendente, True, True, 80, TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CSE_SEQUENCE", Util.GetResxMessage("TmtCasesSequenceLbl"), True, GetType(Long), TipoCampoDataGridView.TextBox, True, True, True, TipoOrden.Descendente, True, True, 80, TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CSE_STATE", Util.GetResxMessage("TmtCasesStateLbl"), True, GetType(String), TipoCampoDataGridView.TextBox, True, True, True, TipoOrden.Descendente, True, True, 80, TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CSE_ID", "CSE_ID", True, GetType(Long), TipoCampoDataGridView.TextBox, True, False, True, TipoOrden.Descendente, True, True, 80, TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CSE_TYPE", "CSE_TYPE", True, GetType(String), TipoCampoDataGridView.TextBox, True, False, True, TipoOrden.Descendente, True, True, 80, TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("CSE_UOM_ID", "CSE_UOM_ID", True, GetType(Long), TipoCampoDataGridView.TextBox, True, False, True, TipoOrden.Descendente, True, True, 80, TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("UOM_CODE", "UOM_CODE", True, GetType(String), TipoCampoDataGridView.TextBox, True, False, True, TipoOrden.Descendente, True, True, 80, TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("UOM_STATE", "UOM_STATE", True, GetType(String), TipoCampoDataGridView.TextBox, True, False, True, TipoOrden.Descendente, True, True, 80, TipoDeLetra.Regular, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
        Catch ex As Exception
            ' Column errors are reported here, not rethrown, so Load carries on with the remaining
            ' setup.
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Initialize is passed to the grid's paging call. New searches and post-dialog reloads pass
    ''' True; the grid's own data request and the post-delete reload pass False.
    ''' </summary>
    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try
            Dim Description As String = ""
            Dim Code As String = ""
            Dim State As String = ""
            Me.BtnSearch.Enabled = False

                Description = TxtDescription.Text
                Code = TxtCode.Text
                ' If the combo box was never bound, SelectedValue is Nothing, and that is what
                ' reaches the service as the state filter.
                State = CmbState.SelectedValue

            ' Makes two service calls with the same owner, depot and filter values: one for the
            ' rows, using the grid's paging and ordering settings, and one for the total count
            ' that the grid receives with them.
            CCLDatagridControl1.DataSource(Of VMT_CASES_VO1)(ServiceMaintenance.TmtCasesGetByFilter(Me.ctx.Owner.OWN_ID, Me.ctx.Depot.DPT_ID, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento, Description, Code, State), ServiceMaintenance.TmtCasesGetCountByFilter(Me.ctx.Owner.OWN_ID, Me.ctx.Depot.DPT_ID, Description, Code, State))
            ' Edit and delete are enabled only when the count is above zero; for example, a filter
            ' matching nothing disables both.
            If CCLDatagridControl1.CantidadTotalFilasEstimadas > 0 Then
                Me.CCLDatagridControl1.CCLBotonEditar.Enabled = True
                Me.CCLDatagridControl1.CCLBotonEliminar.Enabled = True
            Else
                Me.CCLDatagridControl1.CCLBotonEditar.Enabled = False
                Me.CCLDatagridControl1.CCLBotonEliminar.Enabled = False
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.BtnSearch.Enabled = True
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        ' Este procedimiento se usa para cargar detalle de las diferentes columnas del DataGridView

    End Sub

    ''' <summary>
    ''' Opens the dialog in create mode with no row, and reloads from the start only if it returns
    ''' OK.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            Dim form = New CreateEditTmtCasesForm_Mod(ctx, Util.ActionForm.CREAR, Nothing)
            If form.ShowDialog() = DialogResult.OK Then
                LoadDatos(True)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the selected row so the dialog can start from its values; a cancelled dialog leaves
    ''' the grid as it is.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            Dim form = New CreateEditTmtCasesForm_Mod(ctx, Util.ActionForm.EDITAR, Row)
            If form.ShowDialog() = DialogResult.OK Then
                LoadDatos(True)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, the service first checks whether the case can be deleted. Only then does
    ''' it delete, recording the user name. The grid is then reloaded with False and a success
    ''' message is shown; otherwise a "not valid" message appears. Any exception is shown through
    ''' its inner message, and the cursor is restored in Finally.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            Me.Cursor = Cursors.WaitCursor
            Using resxSet As New Resources.ResXResourceSet(My.Resources.langFile)
                If MessageBox.Show(resxSet.GetString("TmtCasesMsgBoxConfirmDeletedAlert"), resxSet.GetString("TmtCasesMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    Dim result As Boolean = ServiceMaintenance.TmtCasesEnabledToDeleted(CType(Row.Item("CSE_ID"), Long))
                    If result Then
                        ServiceMaintenance.TmtCasesDelete(CType(Row.Item("CSE_ID"), Long), ctx.UserName)
                        LoadDatos(False)
                        MessageBox.Show(Util.GetResxMessage("TmtCasesMsgBoxSuccessDeletedAlert"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    Else
                        MessageBox.Show(resxSet.GetString("TmtCasesMsgBoxDeletedAlert"), resxSet.GetString("TmtCasesMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(Util.GetInnerExceptionMessage2(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Raised by the grid itself to ask for data, and answered with Initialize False.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Despite its name, handles Enter in the code box and the state combo box, starting a new
    ''' search.
    ''' </summary>
    Private Sub TxtName_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtCode.KeyUp, CmbState.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Carga la información en la grilla
            LoadDatos(True)
        End If
    End Sub

    ''' <summary>
    ''' LoadDatos already reports its own errors, so this Catch receives nothing from that path.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            LoadDatos(True)
        Catch ex As Exception

        End Try
    End Sub
End Class
