' Lists the current owner's item types in a paged grid, filtered by description and state. On load
' it disables searching, shows the owner, starts a background worker that loads state types into
' the state combo, and defines the grid columns; when the worker finishes, search is enabled
' again. LoadDatos reads the filters and asks the maintenance service for one page of rows and for
' the matching total, then enables or disables edit and delete based on that total. Add and edit
' open a modal create/edit form and reload on OK. Delete asks for confirmation, checks with the
' service that the item can be removed, then deletes it and reloads.
Imports System.ComponentModel
Imports System.Resources
Imports TorreVo

Public Class QueryTmtItemTypesForm_Mod
    Implements CCLIDatagridControl
    ''' <summary>
    ''' Set in the constructor; Owner supplies the label and the owner id filter, and UserName is
    ''' sent with deletes.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' One service instance serves both the worker thread (state types) and the UI thread (search,
    ''' count, delete).
    ''' </summary>
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance()
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker()
    ''' <summary>
    ''' Written on the worker thread in DoWork and read on the UI thread in RunWorkerCompleted; it
    ''' stays Nothing until the worker has run.
    ''' </summary>
    Dim StateTypes As List(Of TLY_STATE_TYPES_VL)

    ''' <summary>
    ''' SetResources must follow InitializeComponent because it sets the text of controls created
    ''' there.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
    End Sub

    'CONSULTAR Estado del tipo de Ítem
    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is already running, so a second call while busy is
        ' ignored instead.
        If Me.BackgroundWorker1.IsBusy Then Return
        Me.BackgroundWorker1.RunWorkerAsync()
    End Sub

#Region "DoWork & RunWorkerCompleted"
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' An exception here does not reach the UI directly; BackgroundWorker captures it and
            ' hands it to RunWorkerCompleted as e.Error.
            StateTypes = ServiceMaintenance.TlyStateTypes()
        Catch
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' On a worker error the combo is left unfilled, but the Finally block still runs, so
            ' the form stays usable.
            If e.Error IsNot Nothing Then
                CCLUtilidades.ShowError(e.Error)
                Return
            End If
            'Fill combobox State
            CmbState.DataSource = StateTypes.ToArray()
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            ' If the service returns no states, index 0 does not exist and this setter throws; the
            ' Catch below reports it.
            CmbState.SelectedIndex = 0

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally

            ' Undoes what the Load handler set before starting the worker (disabled search, wait
            ' cursor), on success or failure.
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            TxtDescription.Focus()

        End Try

    End Sub
#End Region

#Region "GET & SET Resources"
    Private Sub SetResources()
        ' The Using block disposes the resource set after the captions are read by key.
        Using resSet As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            Me.Text = resSet.GetString("TmtItemTypesNameFrm")
            LblTitle.Text = resSet.GetString("TmtItemTypesTitleQueryLbl")

            BtnSearch.Text = resSet.GetString("AppSearchBtn")
            ' The group box reuses the search button's caption.
            GrpSearch.Text = resSet.GetString("AppSearchBtn")
            LblOwner.Text = resSet.GetString("TmtOwnerNameLbl")
            LblDescription.Text = resSet.GetString("TmtItemTypesDescriptionLbl")
            LblState.Text = resSet.GetString("TmtItemTypesStateLbl")
            LblPathMenu.Text = resSet.GetString("TmtItemTypesPathMenuLbl")
        End Using
    End Sub
#End Region

#Region "Load Form"

    ''' <summary> Get values to fill search form </summary>
    Private Sub LoadValuesForm()
        '## Get values to fill search form
        LblOwnerValue.Text = ctx.Owner.OWN_NAME
        '## Disabled Edit & Delete Button 
        CCLDatagridControl1.CCLBotonEditar.Enabled = False
        ' Edit and delete stay off until a search returns rows; LoadDatos turns them on.
        CCLDatagridControl1.CCLBotonEliminar.Enabled = False
    End Sub

    ''' <summary> Load Form QueryTmtItemTypesForm </summary>
    Private Sub QueryTmtItemTypesForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Search is disabled and the wait cursor set before the worker starts, because the
        ' worker's completion handler is what restores them; columns are defined while the worker
        ' is still running.
        Try
            '## Initialize Block Search Button
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor

            '## Call function to loadValues to search form
            LoadValuesForm()

            '## Call background worker to get State Types values
            StartWorker1()

            '## Load columns data grid view
            LoadColumnas()

            '## If It's necessary define user columns type combos (See CCLColumn)
            LoadDetalleColumnasTipoComboBox()

            '## Add customs buttons
            LoadBotonesPersonalizados()

        Catch ex As Exception
            ' Load errors are rethrown to whoever raised Load; the Finally block does nothing.
            Throw
        Finally
        End Try
    End Sub

    ''' <summary> Add custom buttons </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados
        'Nothing
    End Sub

#End Region

#Region "Metodos comunes DTG"
    ''' <summary>
    ''' Each column is keyed by a result field name; ITT_ID is the field the delete handler reads
    ''' from the selected row.
    ''' </summary>
    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Try
            '## Define datagrid view columns, params in be able to add columns on demand (User can add columns from CCLDataGridView)

            ' Add Columns

            'NAME
            CCLDatagridControl1.AgregarColumnas("ITT_DESCRIPTION", Util.GetResxMessage("TmtItemTypesDescriptionLbl"),
                                                True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 200, TorreVo.Controls.TipoDeLetra.Izquierda, Nothing, False, False,
                                                "A", "I", "", False, TorreVo.Controls.CCLBoolean.Vacio, "", False, False, Nothing)
            'CÓDIGO
            CCLDatagridControl1.AgregarColumnas("ITT_CODE", Util.GetResxMessage("TmtItemTypesCodeLbl"),
                                                True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 350, TorreVo.Controls.TipoDeLetra.Izquierda, Nothing, False, False,
                                                "A", "I", "", False, TorreVo.Controls.CCLBoolean.Vacio, "", False, False, Nothing)
            'STATUS
            CCLDatagridControl1.AgregarColumnas("ITT_STATE", Util.GetResxMessage("TmtItemTypesStateLbl"),
                                                True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 80, TorreVo.Controls.TipoDeLetra.Izquierda, Nothing, False, False,
                                                "A", "I", "", False, TorreVo.Controls.CCLBoolean.Vacio, "", False, False, Nothing)
            'ID
            CCLDatagridControl1.AgregarColumnas("ITT_ID", "ITT_ID",
                                                True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Texto, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 80, TorreVo.Controls.TipoDeLetra.Izquierda, Nothing, False, False,
                                                "A", "I", "", False, TorreVo.Controls.CCLBoolean.Vacio, "", False, False, Nothing)

        Catch Ex As Exception
            ' Column errors are only shown, so the Load handler goes on to its remaining steps.
            CCLUtilidades.ShowError(Ex)
        End Try
    End Sub

    ''' <summary>
    ''' Initialize is passed to the control's start-record calculation; search, Enter, add, edit and
    ''' delete pass True, while the control's own data request passes False.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try
            '## Load grid data results
            Dim strPComTitle As String = ""
            Dim strPComStatus As String = ""
            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor

            '## Ge values from search form, to send to ws
            strPComTitle = TxtDescription.Text
            ' SelectedValue is the CODE of the chosen state because ValueMember is CODE. The same
            ' description, state and owner id feed both the page query and the count query, so the
            ' paging total matches the filtered rows.
            strPComStatus = CmbState.SelectedValue

            '## Set source grid, and total rows (values to paging grid)
            CCLDatagridControl1.DataSource(Of VMT_ITEM_TYPES_VO1)(
                ServiceMaintenance.TmtItemTypesGetByFilter(strPComTitle, strPComStatus, ctx.Owner.OWN_ID,
                                                 CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize),
                                                 CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                                                 CCLDatagridControl1.CCLOrdenamiento()),
                 ServiceMaintenance.TmtItemTypesGetByFilterCount(strPComTitle, strPComStatus, ctx.Owner.OWN_ID))

            '## Disabled options (Edit and Delete Buttons) if not exists rows
            If CCLDatagridControl1.CantidadTotalFilasEstimadas > 0 Then
                ' For example, a search with no matches gives a total of 0, which disables both
                ' buttons so edit and delete cannot be raised on an empty grid.
                CCLDatagridControl1.CCLBotonEditar.Enabled = True
                CCLDatagridControl1.CCLBotonEliminar.Enabled = True
            Else
                CCLDatagridControl1.CCLBotonEditar.Enabled = False
                CCLDatagridControl1.CCLBotonEliminar.Enabled = False
            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
            ' The error is shown here and then rethrown to the caller; the Enter-key handler does
            ' not catch it.
            Throw
        Finally
            ' Runs on success and failure, so the search button and cursor are always restored.
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

#End Region

#Region "Métodos específicos a pantalla"

    ''' <summary> Define columns types Combo(See CCLColumn) </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        'Nothing
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            ' Create mode passes Nothing because there is no existing row.
            Dim frm As New CreateEditTmtItemTypesForm_Mod(ctx, Util.ActionForm.CREAR, Nothing)
            ' The grid reloads only when the dialog returns OK; a cancelled dialog leaves it
            ' unchanged.
            If frm.ShowDialog = DialogResult.OK Then
                LoadDatos(True)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            ' Edit mode passes the selected DataRow so the dialog can start from its values.
            Dim frm As New CreateEditTmtItemTypesForm_Mod(ctx, Util.ActionForm.EDITAR, Row)

            If frm.ShowDialog = DialogResult.OK Then
                LoadDatos(True)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            ' The wait cursor covers the confirmation and both service calls; Finally resets it.
            Me.Cursor = Cursors.WaitCursor
            Using resSet As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

                If MessageBox.Show(resSet.GetString("TmtItemTypesMsgBoxConfirmDeletedAlert"),
                                   resSet.GetString("TmtItemTypesMsgBoxConfirmAlert"),
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    ' Nothing is deleted unless the user answers Yes and the service reports
                    ' ITT_ID as deletable; otherwise an error box is shown and the data is
                    ' unchanged.
                    Dim isValid As Boolean
                    '## Validate it's not used by another maintenances
                    isValid = ServiceMaintenance.TmtItemTypesEnabledToDeleted(Row.Item("ITT_ID"))

                    If isValid = True Then
                        '## Try Delete event
                        ServiceMaintenance.TmtItemTypesDelete(Row.Item("ITT_ID"), ctx.UserName)
                        ' The reload runs before the success message, so the grid already shows
                        ' the removal behind the dialog.
                        LoadDatos(True)
                        MessageBox.Show(Util.GetResxMessage("TmtItemTypesMsgBoxSuccessDeletedAlert"),
                                        Util.GetResxMessage("AppMessage"),
                                        MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    Else
                        MessageBox.Show(resSet.GetString("TmtItemTypesMsgBoxDeletedAlert"),
                                        resSet.GetString("TmtIncidentTypesMsgBoxNotValidAlert"),
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End Using
        Catch ex As Exception
            ' Errors in this handler go to a plain message box instead of CCLUtilidades.ShowError.
            MessageBox.Show(Util.GetInnerExceptionMessage2(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            ' Resets the cursor whether the user confirmed, declined or hit an error.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            ' Unlike the search paths, this passes False to the start-record calculation.
            LoadDatos(False)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both the description box and the state combo; it has no Try, so an
    ''' exception rethrown by LoadDatos leaves this event handler.
    ''' </summary>
    Private Sub TxtName_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtDescription.KeyUp, CmbState.KeyUp
        '## Search on ENTER press
        If e.KeyCode = Keys.Enter Then
            LoadDatos(True)
        End If
    End Sub

    ''' <summary> SEARCH button click </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        ' LoadDatos has already shown any error before rethrowing, so the empty Catch only stops
        ' it from going further.
        Try
            LoadDatos(True)
        Catch ex As Exception

        End Try
    End Sub
#End Region
End Class
