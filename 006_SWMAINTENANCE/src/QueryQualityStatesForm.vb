' Lists quality states for the owner and depot in the security context, filtered by name, type,
' code and enabled state, in a paged grid control. The constructor sets the captions and fills the
' filter combos from the service, and the Load handler defines the grid columns. LoadDatos then
' fetches one page plus the total count whenever a search, the Enter key, a grid request, a
' deletion or a closed editor asks for it. Add and edit open CreateEditQualityStatesForm as an MDI
' sibling, and deletion calls the service after a confirmation prompt.
Imports TorreVo
Imports FensaLia
Imports SW_MAINTENANCE.Util
Public Class QueryQualityStatesForm
    Implements CCLIDatagridControl

    Private ctx As SecurityContext
    Private service As IService
    Private chkChange As Boolean
    Private cmbChange As Boolean
    Private cmbEstadoC As Boolean
    Private o As VMT_QUALITY_STATES_VO1

    ''' <summary>
    ''' Takes the security context whose owner, depot and user name scope every query and delete
    ''' made here. The service must be created before SetResources, because that method fills both
    ''' combo boxes from it.
    ''' </summary>
    Sub New(ByRef ctx As SecurityContext)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        WindowState = FormWindowState.Maximized

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.ctx = ctx
        Me.service = New Service()
        SetResources()
    End Sub

    ''' <summary>
    ''' Only the grid columns are defined here, and no rows are fetched. The grid therefore stays
    ''' empty until a search or a data request from the grid control. Failures are shown as a plain
    ''' message box.
    ''' </summary>
    Private Sub QueryQualityStatesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.LoadColumnas()
            Me.LoadDetalleColumnasTipoComboBox()
            Me.LoadBotonesPersonalizados()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the localized captions and binds the two filter combos to their data sources.
    ''' </summary>
    Private Sub SetResources()

        Me.Text = GetResxMessage("TmtQualityStatesNameFrm")

        LblTitle.Text = GetResxMessage("TmtQualityStatesNameFrm")
        BtnSearch.Text = GetResxMessage("AppSearchBtn")

        LblName.Text = GetResxMessage("AppNameLbl")
        LblType.Text = GetResxMessage("AppTypeLbl")
        LblState.Text = GetResxMessage("AppStateLbl")
        LblCode.Text = GetResxMessage("AppCodeLbl")
        GrpSearch.Text = GetResxMessage("AppSearchGrp")

        ' A leading "-" entry with a Nothing code is added first, so index 0 means no chosen type.
        ' When it is selected, LoadDatos passes Nothing for the type.
        Dim listTypes As New List(Of VMT_QA_STATE_TYPES_VO1)
        Dim t1 As New VMT_QA_STATE_TYPES_VO1
        t1.QST_NAME = "-"
        t1.QST_CODE = Nothing
        listTypes.Add(t1)
        listTypes.AddRange(service.TmtQualityStatesListStates())

        CmbType.DataSource = listTypes
        CmbType.DisplayMember = "QST_NAME"
        CmbType.ValueMember = "QST_CODE"
        CmbType.SelectedIndex = 0

        ' The enabled-state options come from the service as Display/Value pairs. Index 0 is
        ' selected by default, whatever that first option is.
        CmbEstado.DataSource = service.QueryStatesEnabled()
        CmbEstado.DisplayMember = "Display"
        CmbEstado.ValueMember = "Value"
        CmbEstado.SelectedIndex = 0

    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            ' True marks a fresh search. Reloads after a delete, a grid request or a closed editor
            ' pass False instead.
            Me.LoadDatos(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados

    End Sub

    ''' <summary>
    ''' Columns are keyed by VMT_QUALITY_STATES_VO1 property names so the grid can bind the rows
    ''' that LoadDatos supplies. For the hidden columns below, the only argument that differs from
    ''' the visible ones is the seventh, False instead of True.
    ''' </summary>
    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        Try
            Me.CCLDatagridControl1.AgregarColumnas("QA_STATE_TYPE_NAME", GetResxMessage("AppTypeLbl"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.CampoTexto, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("QST_CODE", GetResxMessage("AppCodeLbl"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.CampoTexto, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("QST_NAME", GetResxMessage("AppNameLbl"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.CampoTexto, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            ' The enabled flag is drawn as a check box column, with the extra trailing arguments
            ' including the "Y" and "N" strings.
            Me.CCLDatagridControl1.AgregarColumnas("QST_ENABLED", GetResxMessage("AppStateLbl"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.CampoCheckBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal, 0, False, True, "Y", "N")

            'ocultos
            Me.CCLDatagridControl1.AgregarColumnas("QST_QA_TYPE_CODE", GetResxMessage("AppTypeLbl"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.CampoTexto, True, False, True, TorreVo.Controls.TipoOrden.Ascendente, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            ' QST_ID has to stay in the grid's DataRow even though it is hidden, because the
            ' delete handler reads it from there.
            Me.CCLDatagridControl1.AgregarColumnas("QST_ID", "QST_ID", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.CampoTexto, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("QST_OWNER_ID", "QST_OWNER_ID", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.CampoTexto, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("QST_DEPOT_ID", "QST_DEPOT_ID", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.CampoTexto, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try
            ' The button is disabled and the wait cursor is shown for the duration of the call.
            ' The Finally block restores both, even when the service throws.
            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor

            ' The same filter values go to both the list call and the count call, so the pager's
            ' total matches the rows shown. Any new filter must be added to both calls. Empty text
            ' boxes are sent as Nothing rather than as an empty string. Only the list call
            ' receives the page start, page size and sort order from the grid control.
            Me.CCLDatagridControl1.DataSource(Of VMT_QUALITY_STATES_VO1)(
                service.TmtQualityStatesGetList(
                    ctx.OWNER.OWN_ID(),
                    ctx.DEPOT.DPT_ID(),
                    IIf(String.IsNullOrEmpty(TxtName.Text) = True, Nothing, TxtName.Text),
                    IIf(CmbType.SelectedValue <> Nothing, CmbType.SelectedValue, Nothing),
                    IIf(String.IsNullOrEmpty(TxtCode.Text) = True, Nothing, TxtCode.Text),
                    IIf(CmbEstado.SelectedValue <> Nothing, CmbEstado.SelectedValue, Nothing),
                    Nothing,
                    CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize),
                    CCLDatagridControl1.CCLPaginacionCantidadRegistros(),
                    CCLDatagridControl1.CCLOrdenamiento("")
                    ),
                CInt(service.TmtQualityStatesGetListCount(
                    ctx.OWNER.OWN_ID(),
                    ctx.DEPOT.DPT_ID(),
                     IIf(String.IsNullOrEmpty(TxtName.Text) = True, Nothing, TxtName.Text),
                    IIf(CmbType.SelectedValue <> Nothing, CmbType.SelectedValue, Nothing),
                    IIf(String.IsNullOrEmpty(TxtCode.Text) = True, Nothing, TxtCode.Text),
                    IIf(CmbEstado.SelectedValue <> Nothing, CmbEstado.SelectedValue, Nothing),
                    Nothing
                    )
                ))

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox

    End Sub

    ''' <summary>
    ''' Opens the editor in create mode with no row, as a non-modal form under the same MDI parent.
    ''' When the editor closes, this grid reloads whether or not anything was saved.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try

            Dim qform As New CreateEditQualityStatesForm(ctx, ActionForm.CREATE, Nothing)
            qform.MdiParent = Me.MdiParent
            AddHandler qform.FormClosing, AddressOf Form2_FormClosing
            qform.Show()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the editor in edit mode with the selected DataRow, so the editor can read the hidden
    ''' id columns from it. The editor is wired to the same closing reload as the add handler.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            Dim qform As New CreateEditQualityStatesForm(ctx, ActionForm.EDIT, Row)
            qform.MdiParent = Me.MdiParent
            AddHandler qform.FormClosing, AddressOf Form2_FormClosing
            qform.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes by the row's QST_ID under the current user name, but only after a Yes answer. The
    ''' grid reloads before the success message is shown. If the delete or the reload throws, the
    ''' error is shown and the success message is skipped.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            If MessageBox.Show(GetResxMessage("TmtQualityStatesDeleteConfirm"), GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                service.TmtQualityStatesDelete(Row("QST_ID"), ctx.UserName)
                LoadDatos(False)
                MessageBox.Show(GetResxMessage("TmtQualityStatesDeleteMessage"), GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' When the grid control raises its own data request, the current view is reloaded without
    ''' starting a fresh search.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Every editor opened from this form shares this closing handler, which reloads the current
    ''' view with False.
    ''' </summary>
    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs)
        LoadDatos(False)
    End Sub

    ''' <summary>
    ''' Pressing Enter in the name box or either combo starts a fresh search, the same as clicking
    ''' the search button.
    ''' </summary>
    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtName.KeyUp, CmbType.KeyUp, CmbEstado.KeyUp
        If e.KeyCode.Equals(Keys.Enter) Then
            Me.LoadDatos(True)
        End If
    End Sub

End Class
