' Queries the supply areas of the depot held in the security context and lists them in a paged
' grid. On load, search is turned off and a background worker fetches the depot's sections and the
' state types. Meanwhile the UI thread sets up the grid columns. When the worker finishes, the
' section and state combos are bound, and search is turned back on only if the load worked. The
' button or Enter calls LoadDatos, which sends the depot, section, name and state to the service
' for one page plus a total count. The grid's add, edit and delete events open a dialog or confirm
' a delete, then reload.
Imports System.ComponentModel
Imports TorreVo
Imports TorreVo.Controls

Public Class QueryTlySupplyAreasForm_Mod
    Implements TorreVo.CCLIDatagridControl

#Region "Define"
    ''' <summary>
    ''' Supplies the depot id and name for filtering and display, the user name recorded on delete,
    ''' and is handed on to the create/edit dialog.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    ''' <summary>
    ''' Written on the worker thread and read only in RunWorkerCompleted, so both stay Nothing until
    ''' the worker has run.
    ''' </summary>
    Private Sections As List(Of TLY_SECTIONS_VL)
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)

    ''' <summary>
    ''' SetResources must run after InitializeComponent because it writes to labels the designer
    ''' creates.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        ' This call is required by the designer.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx
        SetResources()
    End Sub

#End Region

#Region "Background"
    ''' <summary>
    ''' A second call while a load is still running does nothing, since BackgroundWorker raises
    ''' InvalidOperationException if RunWorkerAsync is called while busy.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
        Else
            ' Start the asynchronous operation.
            BackgroundWorker1.RunWorkerAsync()
        End If

    End Sub

    Private Sub BackgroundWorker1_DoWork( _
    ByVal sender As System.Object, _
    ByVal e As System.ComponentModel.DoWorkEventArgs) _
Handles BackgroundWorker1.DoWork
        Try
            ' Runs on the worker thread, so results go into fields and no control is touched here.
            ' If a call fails, the exception is passed on to RunWorkerCompleted through e.Error.
            Sections = ServiceMaintenance.TlySectionsGetCList(ctx.Depot.DPT_ID, Nothing)
            StateTypes = ServiceMaintenance.TlyStateTypes()
        Catch
            Throw
        End Try


    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted( _
    ByVal sender As Object, _
    ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
Handles BackgroundWorker1.RunWorkerCompleted
        ' Runs on the UI thread, so binding the combos is allowed here. A failed load is shown
        ' to the user and the binding steps are skipped.
        Try
            ' Rethrowing sends a worker failure into the same Catch as a binding failure, so both
            ' are shown through ShowError and Finally still runs.
            If e.Error IsNot Nothing Then Throw e.Error
            ' ToArray binds a copy of the list; the combo's SelectedValue is then the SEC_ID of
            ' the chosen item, which LoadDatos converts with CLng.
            CmbSection.DataSource = Sections.ToArray()
            CmbSection.DisplayMember = "SEC_DESCRIPTION"
            CmbSection.ValueMember = "SEC_ID"
            ' Selects the first section when there is one.
            If Sections.Count > 0 Then CmbSection.SelectedIndex = 0

            ' The state combo's SelectedValue is the CODE of the chosen state, which LoadDatos
            ' passes as a string filter.
            CmbState.DataSource = StateTypes.ToArray()
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            CmbState.SelectedIndex = 0

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            ' In Finally so the cursor comes back even when binding failed; search stays off
            ' when the lists could not be loaded.
            BtnSearch.Enabled = (e.Error Is Nothing)
            Me.Cursor = Cursors.Default
            ' Focus goes to the name box so the user can type and press Enter, which Search_KeyUp
            ' turns into a search.
            TxtName.Focus()
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' The resource set is disposed when the block ends; the group box reuses the search button's
    ''' text key.
    ''' </summary>
    Private Sub SetResources()
        Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = rs.GetString("TlySupplygAreasNameFrm")
            LblTitle.Text = rs.GetString("TlySupplyAreasTitleQueryLbl")
            BtnSearch.Text = rs.GetString("AppSearchBtn")
            GrpSearch.Text = rs.GetString("AppSearchBtn")
            LblDepot.Text = rs.GetString("TmtDepotNameLbl")
            LblSection.Text = rs.GetString("TlySectionsNameLbl")
            LblName.Text = rs.GetString("TlySupplyAreasNameLbl")
            LblState.Text = rs.GetString("TlySupplyAreasStateLbl")
            LblPathMenu.Text = rs.GetString("TlySupplyAreasPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Edit and delete start disabled, and only LoadDatos enables them once a search returns rows;
    ''' the depot label shows the context's depot name.
    ''' </summary>
    Private Sub LoadValuesForm()
        ''''''''''''''''''''''''''''''''''''''''''''''''
        '' Botonera de la lista
        ''''''''''''''''''''''''''''''''''''''''''''''''
        Me.CCLDatagridControl1.CCLBotonEditar.Enabled = False
        Me.CCLDatagridControl1.CCLBotonEliminar.Enabled = False

        LblDepotValue.Text = ctx.Depot.DPT_NAME
    End Sub

    ''' <summary>
    ''' Search is disabled before the worker starts so no query runs before the combos are bound.
    ''' The worker runs alongside the next steps, which touch only controls on the UI thread. Any
    ''' exception here is dropped without a message.
    ''' </summary>
    Private Sub QueryTlySupplyAreasForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            BtnSearch.Enabled = False
            StartWorker1()
            LoadValuesForm()
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Required by the grid interface; no custom buttons are added.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each call defines one grid column by field name and caption. Only RPA_NAME has an ascending
    ''' sort order. The visible columns pass True in the seventh and eleventh arguments, while the
    ''' hidden ones below pass False there.
    ''' </summary>
    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        Try
            CCLDatagridControl1.AgregarColumnas("RPA_NAME", Util.GetResxMessage("AppNameLbl"), True, GetType(String), TipoCampoDataGridView.Text, True, True, True, TipoOrden.Ascending, True, True, 80, TipoDeLetra.title1, 0, False, False, "A", "I", "", False, CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("SEC_DESCRIPTION", Util.GetResxMessage("AppDescriptionLbl"), True, GetType(String), TipoCampoDataGridView.Text, True, True, True, TipoOrden.Unspecified, True, True, 150, TipoDeLetra.title1, 0, False, False, "A", "I", "", False, CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("RPA_STATE", Util.GetResxMessage("TlySupplyAreasStateLbl"), True, GetType(String), TipoCampoDataGridView.Text, True, True, True, TipoOrden.Unspecified, True, True, 80, TipoDeLetra.title1, 0, False, False, "A", "I", "", False, CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("STR_NAME", Util.GetResxMessage("TmtStrategyNameLbl"), True, GetType(String), TipoCampoDataGridView.Text, True, True, True, TipoOrden.Unspecified, True, True, 80, TipoDeLetra.title1, 0, False, False, "A", "I", "", False, CCLBoolean.NoDefinido, "", False, False, Nothing)
            ' This column is a checkbox and passes "Y" and "N" where the text columns pass "A" and
            ' "I".
            CCLDatagridControl1.AgregarColumnas("RPA_PARTIAL_ALLOCATED", Util.GetResxMessage("AppAllocateLbl"), True, GetType(String), TipoCampoDataGridView.CheckBox, True, True, True, TipoOrden.Unspecified, True, True, 80, TipoDeLetra.title1, 0, False, True, "Y", "N", "", False, CCLBoolean.NoDefinido, "", False, False, Nothing)

            'No Visibles        
            CCLDatagridControl1.AgregarColumnas("DPT_ID", "DPT_ID", True, GetType(Long), TipoCampoDataGridView.Text, True, False, True, TipoOrden.Unspecified, True, False, 80, TipoDeLetra.title1, 0, False, False, "A", "I", "", False, CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("DPT_NAME", "DPT_NAME", True, GetType(String), TipoCampoDataGridView.Text, True, False, True, TipoOrden.Unspecified, True, False, 80, TipoDeLetra.title1, 0, False, False, "A", "I", "", False, CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("DPT_STATE", "DPT_STATE", True, GetType(String), TipoCampoDataGridView.Text, True, False, True, TipoOrden.Unspecified, True, False, 80, TipoDeLetra.title1, 0, False, False, "A", "I", "", False, CCLBoolean.NoDefinido, "", False, False, Nothing)
            ' The hidden RPA_ID column is what the delete handler reads through Row("RPA_ID").
            CCLDatagridControl1.AgregarColumnas("RPA_ID", "RPA_ID", True, GetType(Long), TipoCampoDataGridView.Text, True, False, True, TipoOrden.Unspecified, True, False, 80, TipoDeLetra.title1, 0, False, False, "A", "I", "", False, CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("RPA_SECTION_ID", "RPA_SECTION_ID", True, GetType(String), TipoCampoDataGridView.Text, True, False, True, TipoOrden.Unspecified, True, False, 80, TipoDeLetra.title1, 0, False, False, "A", "I", "", False, CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("SEC_CODE", "SEC_CODE", True, GetType(String), TipoCampoDataGridView.Text, True, False, True, TipoOrden.Unspecified, True, False, 80, TipoDeLetra.title1, 0, False, False, "A", "I", "", False, CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("SEC_STATE", "SEC_STATE", True, GetType(String), TipoCampoDataGridView.Text, True, False, True, TipoOrden.Unspecified, True, False, 80, TipoDeLetra.title1, 0, False, False, "A", "I", "", False, CCLBoolean.NoDefinido, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("RPA_STRATEGY_ID", "RPA_STRATEGY_ID", True, GetType(Long), TipoCampoDataGridView.Text, True, False, True, TipoOrden.Unspecified, True, False, 80, TipoDeLetra.title1, 0, False, False, "A", "I", "", False, CCLBoolean.NoDefinido, "", False, False, Nothing)

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Makes two service calls with the same filter, one for the page of rows and one for the total
    ''' count, both handed to the grid together. Initialize goes to the grid's starting-record
    ''' helper. Searches and reloads after a dialog pass True, and the reload after a delete passes
    ''' False. With no section selected, CLng(Nothing) gives 0; with no state selected,
    ''' CStr(Nothing) gives Nothing.
    ''' </summary>
    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try
            Dim _FullCommand As String = ""
            ' Disabled while the query runs to block repeat searches; Finally turns it back on
            ' whether or not the query worked.
            BtnSearch.Enabled = False
            CCLDatagridControl1.DataSource(Of VLY_SUPPLY_AREAS_VO1)(ServiceMaintenance.TlySupplyAreasGetByFilter(ctx.Depot.DPT_ID, CLng(CmbSection.SelectedValue), _
                                                                                   TxtName.Text, CStr(CmbState.SelectedValue), _
                                                                                   CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), _
                                                                                   CCLDatagridControl1.CCLPaginacionCantidadRegistros, _
                                                                                   CCLDatagridControl1.CCLOrdenamiento("")), _
                                                  ServiceMaintenance.TlySupplyAreasGetByFilterCount(ctx.Depot.DPT_ID, CLng(CmbSection.SelectedValue), _
                                                                                   TxtName.Text, CStr(CmbState.SelectedValue)))

            ''''''''''''''''''''''''''''''''''''''''''''
            ' Desactiva o Activa la edición
            '''''''''''''''''''''''''''''''''''''''''''
            If CCLDatagridControl1.CantidadTotalFilasEstimadas > 0 Then
                ' The grid's estimated total decides the buttons: a count of 0 disables edit and
                ' delete, and any positive count, say 12, enables both.
                CCLDatagridControl1.CCLBotonEditar.Enabled = True
                CCLDatagridControl1.CCLBotonEliminar.Enabled = True
            Else
                CCLDatagridControl1.CCLBotonEditar.Enabled = False
                CCLDatagridControl1.CCLBotonEliminar.Enabled = False
            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)

        Finally
            ' Resets the cursor in Finally so it is restored after a failed query too.
            Cursor.Current = Cursors.Default
            Me.BtnSearch.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Required by the grid interface; no combo box column details are set.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            ' Create mode gets no row; the grid reloads with Initialize True only when the dialog
            ' returns OK.
            Dim f As New CreateEditTlySupplyAreasForm_Mod(ctx, Util.ActionForm.CREAR, Nothing)
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                LoadDatos(True)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            ' Edit mode gets the grid's selected DataRow; Cancel leaves the grid as it was.
            Dim f As New CreateEditTlySupplyAreasForm_Mod(ctx, Util.ActionForm.EDITAR, Row)
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                LoadDatos(True)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            ' Confirmation text comes from the resource set, with Yes as the default button.
            Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
                If MessageBox.Show(rs.GetString("TlySupplyAreasMsgBoxConfirmDeletedAlert"), rs.GetString("TlySectionsMsgBoxConfirmAlert"), _
                                    MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    ' The service is asked whether the area may be deleted before anything is
                    ' removed. If it refuses, an error message is shown and no delete call is
                    ' made.
                    If ServiceMaintenance.TlySupplyAreasEnabledToDeleted(CType(Row("RPA_ID"), Int64)) Then
                        ' The context user name is passed with the id so the delete is attributed
                        ' to the current user.
                        ServiceMaintenance.TlySupplyAreasDelete(CType(Row("RPA_ID"), Int64), ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TlySupplyAreasMsgBoxSuccessDeletedAlert"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ' Reloads with Initialize False after a delete, unlike the True used after
                        ' the create and edit dialogs.
                        LoadDatos(False)
                    Else
                        MessageBox.Show(rs.GetString("TlySupplyAreasMsgBoxDeletedAlert"), rs.GetString("TlySectionMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End Using

        Catch ex As Exception
            ' Unlike the other handlers, errors here are shown through a plain MessageBox with the
            ' message from Util.GetInnerExceptionMessage2.
            MessageBox.Show(Util.GetInnerExceptionMessage2(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

        End Try

    End Sub

    ''' <summary>
    ''' Reloads with Initialize False; the exception is shown through ShowError.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As TorreVo.CCLDatagridControl)
        Try
            LoadDatos(False)

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Enter in the name box or either combo starts a search with Initialize True, the same as
    ''' clicking the search button.
    ''' </summary>
    Private Sub Search_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtName.KeyUp, CmbSection.KeyUp, CmbState.KeyUp
        If (e.KeyCode.Equals(Keys.Enter)) Then
            LoadDatos(True)
        End If
    End Sub

    'Search
    Private Sub BtnSearch_Click(sender As System.Object, e As System.EventArgs) Handles BtnSearch.Click
        ' LoadDatos catches and shows its own errors, so this empty Catch only hides anything
        ' raised outside that handling.
        Try
            LoadDatos(True)
        Catch ex As Exception

        End Try
    End Sub
End Class
