' Runs the input-area query screen for the current depot. It loads the section and state lookup
' lists on a background worker, binds them to the filter combos, and pages the filtered results
' into a grid control. Load disables search, shows a wait cursor, starts the worker and declares
' the grid columns; the worker's completed handler binds the combos and turns search back on.
' LoadDatos reads the combo selections and the name text, asks the service for one page plus a
' total count, and enables the grid's edit and delete buttons only when that count is positive.
' The add, edit and delete grid events open a dialog or call the service, then reload.
Imports TorreVo
Imports FensaLia
Public Class QueryTlyInputAreasForm_Mod
    Implements TorreVo.CCLIDatagridControl


#Region "Atributos -Init"
    ''' <summary>
    ''' Supplied by the constructor; every query, the depot label and the delete call read the depot
    ''' id, depot name or user name from it.
    ''' </summary>
    Private ctx As SecurityContext
    ''' <summary>
    ''' One service instance is used both from the worker thread (lookup lists) and from the UI
    ''' thread (queries and deletes).
    ''' </summary>
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    ''' <summary>
    ''' Declared WithEvents so the DoWork and RunWorkerCompleted handlers below attach through their
    ''' Handles clauses.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New ComponentModel.BackgroundWorker
#End Region

    ''' <summary>
    ''' Written on the worker thread and read only in the completed handler, which runs after DoWork
    ''' has returned.
    ''' </summary>
    Private Sections As List(Of TLY_SECTIONS_VL)
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)

    ''' <summary>
    ''' InitializeComponent must run before SetResources, because SetResources writes text into
    ''' controls that the designer code creates.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        Me.WindowState = FormWindowState.Maximized

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx

        SetResources()
    End Sub

    Public Sub StartWorker1()
        ' RunWorkerAsync raises an exception if the worker is still running, so a second call is
        ' ignored rather than queued.
        If BackgroundWorker1.IsBusy Then Exit Sub
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Try
            ' This runs off the UI thread, so it only fills the fields and does not touch the
            ' controls. If either call fails, the error is passed on to the completed handler.
            Sections = ServiceMaintenance.TlySectionsGetCList(ctx.Depot.DPT_ID, Nothing)
            StateTypes = ServiceMaintenance.TlyStateTypes()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Because the worker is started from Load on the UI thread, this handler runs back on that
    ''' thread and can touch the controls.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try

            ' If the background load failed, its error is raised here and shown by the Catch
            ' below, and the combos stay unbound.
            If e.Error IsNot Nothing Then Throw e.Error
            ' Binding a ToArray copy means later changes to the Sections list do not reach the
            ' combo; LoadDatos later reads SelectedValue as the SEC_ID.
            Me.CmbSection.DataSource = Sections.ToArray
            Me.CmbSection.DisplayMember = "SEC_DESCRIPTION"
            Me.CmbSection.ValueMember = "SEC_ID"
            ' On an empty section list no section is selected, and the state combo is still bound.
            If Me.CmbSection.Items.Count > 0 Then Me.CmbSection.SelectedIndex = 0

            Me.CmbState.DataSource = StateTypes.ToArray
            Me.CmbState.DisplayMember = "DESCRIPTION"
            Me.CmbState.ValueMember = "CODE"
            ' Unlike the section combo, this line does not check for an empty list: with no state
            ' types, setting index 0 throws, the Catch shows the error and the search button stays
            ' disabled.
            Me.CmbState.SelectedIndex = 0

            ' This re-enables the search that Load disabled only once both lists are bound,
            ' so searching can't start before the combos are filled.
            Me.BtnSearch.Enabled = True

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            ' Runs whether or not binding succeeded, so the wait cursor set in Load is always
            ' cleared and the name box gets focus.
            Me.Cursor = Cursors.Default
            TxtName.Focus()
        End Try
    End Sub


#Region "Eventos Pantalla -Init"

    ''' <summary>
    ''' define el texto multi-idioma
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetResources()

        ' Each caption is looked up by key in the language resource file, and the Using block
        ' disposes the set once the labels are filled; the group box reuses the search button's
        ' key.
        Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = rm.GetString("TlyInputAreasNameFrm")

            LblTitle.Text = rm.GetString("TlyInputAreasTitleQueryLbl")
            BtnSearch.Text = rm.GetString("AppSearchBtn")

            GrpSearch.Text = rm.GetString("AppSearchBtn")
            LblDepot.Text = rm.GetString("TmtDepotNameLbl")
            LblSection.Text = rm.GetString("TlySectionsNameLbl")
            LblName.Text = rm.GetString("TlyInputAreasNameLbl")
            LblState.Text = rm.GetString("TlyInputAreasStateLbl")


            LblPathMenu.Text = rm.GetString("TlyInputAreasPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Edit and delete stay disabled until LoadDatos finds rows. The depot is only shown, not
    ''' chosen: every query uses ctx.Depot.DPT_ID.
    ''' </summary>
    Private Sub LoadValuesForm()

        'Se desabilitan inicialmente los botones de edicion y eliminar grilla
        Me.CCLDatagridControl1.CCLBotonEditar.Enabled = False
        Me.CCLDatagridControl1.CCLBotonEliminar.Enabled = False
        'cargue del depot o anden desde el contexto

        Me.LblDepotValue.Text = ctx.Depot.DPT_NAME

    End Sub

    ''' <summary>
    ''' Search is disabled and the wait cursor set before the worker starts, so that the completed
    ''' handler is the one that restores both. The grid setup below runs while the worker loads and
    ''' touches only the grid, not the combos.
    ''' </summary>
    Private Sub QueryTlyInputAreasForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try

            Me.BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            StartWorker1()

            LoadValuesForm()
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()

            '****************************************************
            'Para ejecutar en Segundo Plano la carga de datos
            'y no afectar el tiempo de carga del formulario
            'se recomienda usar BackgroundWorker
            '****************************************************

        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub

#End Region


#Region "Metodos de Carga e Inicializacion -Init"
    ''' <summary>
    ''' Adds no custom buttons; the empty body only fulfils the grid interface member.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados
        Try

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The first argument is the field name bound from the result rows. The last six columns use
    ''' their own names as headers and differ from the first four in the seventh argument. INA_ID
    ''' must stay declared, because the delete handler reads it from the selected row.
    ''' </summary>
    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        Try

            'Aqui se declaran todas las columnas, tengan o no Encabezado en la grilla.
            CCLDatagridControl1.AgregarColumnas("INA_NAME", Util.GetResxMessage("TlyInputAreasNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CELDA_TEXTO, True, True, True, TorreVo.Controls.TipoOrden.CCLOrderAAccending, True, True, 80, TorreVo.Controls.TipoDeLetra.LetraNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("SEC_DESCRIPTION", Util.GetResxMessage("TlySectionNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CELDA_TEXTO, True, True, True, TorreVo.Controls.TipoOrden.CCLOrderDAccending, True, True, 150, TorreVo.Controls.TipoDeLetra.LetraNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("DPT_NAME", Util.GetResxMessage("TmtDepotNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CELDA_TEXTO, True, True, True, TorreVo.Controls.TipoOrden.CCLOrderDAccending, True, True, 80, TorreVo.Controls.TipoDeLetra.LetraNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("INA_STATE", Util.GetResxMessage("TlyInputAreasStateLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CELDA_TEXTO, True, True, True, TorreVo.Controls.TipoOrden.CCLOrderDAccending, True, True, 80, TorreVo.Controls.TipoDeLetra.LetraNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("DPT_ID", "DPT_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.CELDA_TEXTO, True, False, True, TorreVo.Controls.TipoOrden.CCLOrderDAccending, True, True, 80, TorreVo.Controls.TipoDeLetra.LetraNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("DPT_STATE", "DPT_STATE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CELDA_TEXTO, True, False, True, TorreVo.Controls.TipoOrden.CCLOrderDAccending, True, True, 80, TorreVo.Controls.TipoDeLetra.LetraNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("INA_ID", "INA_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.CELDA_TEXTO, True, False, True, TorreVo.Controls.TipoOrden.CCLOrderDAccending, True, True, 80, TorreVo.Controls.TipoDeLetra.LetraNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("INA_SECTION_ID", "INA_SECTION_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.CELDA_TEXTO, True, False, True, TorreVo.Controls.TipoOrden.CCLOrderDAccending, True, True, 80, TorreVo.Controls.TipoDeLetra.LetraNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("SEC_CODE", "SEC_CODE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CELDA_TEXTO, True, False, True, TorreVo.Controls.TipoOrden.CCLOrderDAccending, True, True, 80, TorreVo.Controls.TipoDeLetra.LetraNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("SEC_STATE", "SEC_STATE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CELDA_TEXTO, True, False, True, TorreVo.Controls.TipoOrden.CCLOrderDAccending, True, True, 80, TorreVo.Controls.TipoDeLetra.LetraNormal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Initialize goes to CCLPaginacionRegistroInicial to choose the page's starting record;
    ''' search, add and edit pass True, while delete and the grid's own query event pass False. The
    ''' count call repeats the same four filters without paging, so the total matches the paged
    ''' query. With no section selected, CLng(Nothing) sends section id 0.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try

            ' The button is disabled during the call and re-enabled in Finally even if the query
            ' fails; the Enter-key handler also checks this flag.
            Me.BtnSearch.Enabled = False
            CCLDatagridControl1.DataSource(Of VLY_INPUT_AREAS_VO1)(
                ServiceMaintenance.TlyInputAreasGetByFilter(ctx.Depot.DPT_ID, CLng(Me.CmbSection.SelectedValue),
                       Me.TxtName.Text, CStr(Me.CmbState.SelectedValue),
                        CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento("")),
                        ServiceMaintenance.TlyInputAreasGetByFilterCount(ctx.Depot.DPT_ID, CLng(Me.CmbSection.SelectedValue),
                       Me.TxtName.Text, CStr(Me.CmbState.SelectedValue)))

            'Se habilitan los botones de edicion y eliminar grilla si hay registros
            If CCLDatagridControl1.CantidadTotalFilasEstimadas > 0 Then
                CCLDatagridControl1.CCLBotonEditar.Enabled = True
                CCLDatagridControl1.CCLBotonEliminar.Enabled = True
            Else
                CCLDatagridControl1.CCLBotonEditar.Enabled = False
                CCLDatagridControl1.CCLBotonEliminar.Enabled = False
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            ' Resets the current cursor and re-enables search on both success and failure.
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try


    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try

        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "Metodos de Eventos de la Grilla Control -Init"

    ''' <summary>
    ''' Opens the edit form in create mode with no row; the list is reloaded from the start only
    ''' when the dialog returns OK, and Using disposes the dialog afterwards.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try

            Using FormEdicion As CreateEditTlyInputAreasForm_Mod = New CreateEditTlyInputAreasForm_Mod(ctx, Util.ActionForm.CREAR, Nothing)

                If FormEdicion.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    LoadDatos(True)
                End If
            End Using

        Catch ex As Exception

            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try

            ' Passes the selected grid row to the edit form, so that form receives the hidden id
            ' columns declared in LoadColumns.
            Using FormEdicion As CreateEditTlyInputAreasForm_Mod = New CreateEditTlyInputAreasForm_Mod(ctx, Util.ActionForm.EDITAR, Row)

                If FormEdicion.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    LoadDatos(True)
                End If
            End Using

        Catch ex As Exception

            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Asks for confirmation first, with Yes as the default button. The service then decides
    ''' whether this INA_ID may be deleted; only if it says so is the row deleted under the current
    ''' user name and the page reloaded with False. Otherwise a not-allowed message is shown. Errors
    ''' here are shown through the inner-exception message rather than ShowError.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila

        Try
            Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
                If MessageBox.Show(rm.GetString("TlySectionsMsgBoxConfirmDeletedAlert"), rm.GetString("TlySectionsMsgBoxConfirmAlert"),
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                    If ServiceMaintenance.TlyInputAreasEnabledToDeleted(CLng(Row.Item("INA_ID"))) Then
                        ServiceMaintenance.TlyInputAreasDelete(CLng(Row.Item("INA_ID")), ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TlySectionsMsgBoxSuccessDeletedAlert"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                        LoadDatos(False)

                    Else

                        MessageBox.Show(rm.GetString("TlyInputAreasMsgBoxDeletedAlert"), rm.GetString("TlySectionMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If


                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(Util.GetInnerExceptionMessage2(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Raised by the grid control itself; reloads with False so the control's own paging start is
    ''' kept.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try

            LoadDatos(False)

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub


#End Region


    ''' <summary>
    ''' One handler serves all three filter controls. Enter runs a fresh search only while the
    ''' button is enabled, so it does nothing before the combos are bound or while a query is
    ''' running.
    ''' </summary>
    Private Sub Search_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbState.KeyUp, CmbSection.KeyUp, TxtName.KeyUp
        If e.KeyCode.Equals(Keys.Enter) AndAlso Me.BtnSearch.Enabled Then
            LoadDatos(True)
        End If
    End Sub
    ''' <summary>
    ''' Starts a new search from the first record, the same as pressing Enter in a filter control.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click

        Try
            LoadDatos(True)
        Catch ex As Exception
            ' LoadDatos catches and shows its own errors, so this rethrow only passes on anything
            ' raised outside that handling.
            Throw
        End Try
    End Sub

End Class
