' Lists incident types for the owner and depot held in the security context, filtered by a typed
' name and a chosen state. On load it disables the search button, starts a background worker that
' fetches the state list, and sets up the grid columns. When the worker finishes, it binds the
' state combo and re-enables search. LoadDatos runs each query: it asks the maintenance service
' for one page of rows plus a total count, then enables or disables the grid's edit and delete
' buttons from that count. The grid's add, edit and delete events open a dialog or call the
' service, then reload through LoadDatos(True).
Imports TorreVo
Imports TorreVo.Controls
Imports FensaLia

Public Class QueryTmtIncidentTypesForm_Mod
    Implements CCLIDatagridControl
    ''' <summary>
    ''' Set once in the constructor. Supplies the owner id, depot id and user name for every query
    ''' and delete, and is handed to the create/edit dialog.
    ''' </summary>
    Private ctx As SecurityContext
    ''' <summary>
    ''' Used from the worker thread for the state list and from the UI thread for queries and
    ''' deletes.
    ''' </summary>
    Dim ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    ''' <summary>
    ''' Started from the Load handler on the UI thread, so RunWorkerCompleted is raised back on that
    ''' thread and may touch controls.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Written only in DoWork and read only in RunWorkerCompleted, so it stays Nothing until the
    ''' worker finishes.
    ''' </summary>
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)

    Public Sub New(ByRef _ctx As SecurityContext)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
    End Sub

    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is still running, so a second call while busy is
        ' ignored.
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(
                            sender As Object,
                            e As System.ComponentModel.DoWorkEventArgs _
                            ) Handles BackgroundWorker1.DoWork


        ' Any exception leaving DoWork is caught by the BackgroundWorker and delivered as e.Error
        ' in RunWorkerCompleted, not raised here.
        Try
            StateTypes = ServiceMaintenance.TlyStateTypes

        Catch
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(
                            sender As Object,
                            e As System.ComponentModel.RunWorkerCompletedEventArgs _
                            ) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' On a load error the combo is left unbound, so LoadDatos later reads Nothing from its
            ' SelectedValue.
            If e.Error IsNot Nothing Then CCLUtilidades.ShowError(e.Error) : Exit Sub
            ' Needs at least one state: with an empty list, setting SelectedIndex to 0 raises an
            ' exception, which propagates after Finally runs.
            CmbState.DataSource = StateTypes.ToArray()
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            CmbState.SelectedIndex = 0
        Catch ex As Exception
            Throw
        Finally
            ' Runs on success and on error, undoing the disabled button and wait cursor set in the
            ' Load handler.
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
            TxtName.Focus()
        End Try
    End Sub
    Private Sub SetResources()

        ' Reads every caption from the language resource file. The search group reuses the search
        ' button's text.
        Using res As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = res.GetString("TmtIncidentTypesNameFrm")
            LblTitle.Text = res.GetString("TmtIncidentTypesTitleQueryLbl")
            BtnSearch.Text = res.GetString("AppSearchBtn")
            GrpSearch.Text = res.GetString("AppSearchBtn")
            LblOwner.Text = res.GetString("TmtOwnerNameLbl")
            LblDepot.Text = res.GetString("TmtDepotNameLbl")
            LblName.Text = res.GetString("TmtIncidentTypesNameLbl")
            LblState.Text = res.GetString("TmtIncidentTypesStateLbl")
            LblPathMenu.Text = res.GetString("TmtIncidentTypesPathMenuLbl")
        End Using

    End Sub

    Private Sub LoadValuesForm()
        ' The owner and depot shown here are the same ones LoadDatos sends as filters.
        LblOwnerValue.Text = ctx.Owner.OWN_NAME
        LblDepotValue.Text = ctx.Depot.DPT_NAME

        'Deshabilitando el boton de edición
        CCLDatagridControl1.CCLBotonEditar.Enabled = False

        'Deshabilitando el boton de eliminación
        CCLDatagridControl1.CCLBotonEliminar.Enabled = False
    End Sub


    ''' <summary>
    ''' Search is disabled before the worker starts and re-enabled when it completes. Columns are
    ''' configured while it runs. No query runs here, so the grid stays empty until the user
    ''' searches.
    ''' </summary>
    Private Sub QueryTmtOutboundTypesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            BtnSearch.Enabled = False
            Cursor = Cursors.WaitCursor
            LoadValuesForm()
            StartWorker1()
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()
        Catch ex As Exception
            Throw
        Finally
        End Try

    End Sub
    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados

    End Sub

    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas

        Try
            ' Six columns with localized headers come first. The next four use the field name as
            ' their header and pass False as the seventh argument, unlike these six.
            CCLDatagridControl1.AgregarColumnas("TIT_NAME", Util.GetResxMessage("TmtIncidentTypesNameLbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Ascendente, True, False, 80, TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TIT_PRIORITY", Util.GetResxMessage("TmtIncidentTypesPriorityLbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Ninguno, True, False, 150, TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TTT_NAME", Util.GetResxMessage("TmtTaskTypeNameLbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Ninguno, True, False, 80, TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("OWN_NAME", Util.GetResxMessage("TmtOwnerNameLbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Ninguno, True, False, 80, TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("DPT_NAME", Util.GetResxMessage("TmtDepotNameLbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Ninguno, True, False, 80, TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TIT_STATE", Util.GetResxMessage("TmtIncidentTypesStateLbl"), True, GetType(String), TipoCampoDataGridView.Texto, True, True, True, TipoOrden.Ninguno, True, False, 80, TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)


            ' The delete handler reads TIT_ID from the selected row and converts it to Long, so
            ' this column must exist in the row data.
            CCLDatagridControl1.AgregarColumnas("TIT_ID", "TIT_ID", True, GetType(String), TipoCampoDataGridView.Texto, True, False, True, TipoOrden.Ascendente, True, False, 80, TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TIT_TASKTYPE_ID", "TIT_TASKTYPE_ID", True, GetType(String), TipoCampoDataGridView.Texto, True, False, True, TipoOrden.Ascendente, True, False, 80, TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TTT_CODE", "TTT_CODE", True, GetType(String), TipoCampoDataGridView.Texto, True, False, True, TipoOrden.Ascendente, True, False, 80, TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TTT_STATE", "TTT_STATE", True, GetType(String), TipoCampoDataGridView.Texto, True, False, True, TipoOrden.Ascendente, True, False, 80, TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, CCLBoolean.Falso, "", False, False, Nothing)

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Initialize is passed to CCLPaginacionRegistroInicial to pick the starting record. The
    ''' search, Enter key, add, edit and delete paths pass True; the grid's own query event passes
    ''' False.
    ''' </summary>
    Public Sub LoadDatos(ByVal Initialize As Boolean) _
                        Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try
            Dim vName As String = ""
            Dim vState As String = ""

            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor
            vName = TxtName.Text
            ' SelectedValue is an Object converted to String here. It is Nothing when the state
            ' list failed to load.
            vState = CmbState.SelectedValue

            ' Both service calls get the same name, state, owner and depot filter. One returns the
            ' requested page in the grid's sort order; the other returns the total used for
            ' paging.
            CCLDatagridControl1.DataSource(Of VMT_INCIDENT_TYPES_VO1) _
            (ServiceMaintenance.TmtIncidentTypesGetByFilter(vName, _
                                                      vState, _
                                                      ctx.Owner.OWN_ID, _
                                                      ctx.Depot.DPT_ID, _
                                                      CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), _
                                                      CCLDatagridControl1.CCLPaginacionCantidadRegistros, _
                                                      CCLDatagridControl1.CCLOrdenamiento()), _
            ServiceMaintenance.TmtIncidentTypesGetByFilterCount( _
                                                                vName, _
                                                                vState, _
                                                                ctx.Owner.OWN_ID, _
                                                                ctx.Depot.DPT_ID))

            ' With a total of 0 there is no row to act on, so edit and delete are turned off.
            If CCLDatagridControl1.CantidadTotalFilasEstimadas > 0 Then
                'Habilitando el boton de edición
                CCLDatagridControl1.CCLBotonEditar.Enabled = True

                'Habilitando el boton de eliminación
                CCLDatagridControl1.CCLBotonEliminar.Enabled = True
            Else
                'Deshabilitando el boton de edición
                CCLDatagridControl1.CCLBotonEditar.Enabled = False

                'Deshabilitando el boton de eliminación
                CCLDatagridControl1.CCLBotonEliminar.Enabled = False
            End If

        Catch ex As Exception
            ' Errors are shown rather than rethrown. Finally restores the cursor and search button
            ' either way.
            CCLUtilidades.ShowError(ex)
        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox

    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() _
        Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try

            ' Create mode passes Nothing as the row. The grid reloads only when the dialog returns
            ' OK.
            Dim frm As New CreateEditTmtIncidetTypesForm_Mod(ctx, Util.ActionForm.CREAR, Nothing)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                LoadDatos(True)
            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try

    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As DataRow, CurrentCell As DataGridViewCell) _
        Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            ' Edit mode passes the grid's current DataRow to the dialog.
            Dim frm As New CreateEditTmtIncidetTypesForm_Mod(ctx, Util.ActionForm.EDITAR, Row)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                LoadDatos(True)
            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell) _
                    Handles CCLDatagridControl1.CCLEliminarFila
        Try
            Dim Auditing As Boolean

            ' The wait cursor stays through the confirmation box and the service calls. Finally
            ' resets it.
            Cursor = Cursors.WaitCursor

            Using res As New Resources.ResXResourceSet(My.Resources.langFile)
                If MessageBox.Show(res.GetString("TmtIncidentTypesMsgBoxConfirmDeletedAlert"), _
                                 res.GetString("TmtIncidentTypesMsgBoxConfirmAlert"), _
                                 MessageBoxButtons.YesNo, _
                                 MessageBoxIcon.Question, _
                                 MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                    ' Deletion is checked first for this TIT_ID. Only a True result leads to the
                    ' delete, made under the context's user name, and a reload. Otherwise a
                    ' not-valid message is shown.
                    Auditing = ServiceMaintenance.TmtIncidentTypesEnabledToDeleted(CLng(Row.Item("TIT_ID")))

                    If Auditing = True Then
                        ServiceMaintenance.TmtIncidentTypesDelete(CLng(Row.Item("TIT_ID")), ctx.UserName)
                        LoadDatos(True)
                    Else
                        MessageBox.Show(res.GetString("TmtIncidentTypesMsgBoxDeletedAlert"), res.GetString("TmtIncidentTypesMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                End If
            End Using

        Catch ex As Exception
            ' Errors here show the message from Util.GetInnerExceptionMessage2 in a plain message
            ' box rather than through ShowError.
            MessageBox.Show(Util.GetInnerExceptionMessage2(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            ' Passes False, unlike the other reload paths, which pass True.
            LoadDatos(False)

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both the name box and the state combo, so Enter in either runs a search.
    ''' </summary>
    Private Sub TxtName_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtName.KeyUp, CmbState.KeyUp
        If e.KeyCode = Keys.Enter Then
            LoadDatos(True)
        End If
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click

        Try
            ' LoadDatos catches and reports its own errors through ShowError.
            LoadDatos(True)
        Catch ex As Exception

        End Try
    End Sub
End Class
