' Lists terminals in a paged grid, filtered by an optional plant, a name fragment and a terminal
' type. On load, the form builds the grid columns and fills the terminal-type combo on a
' background worker, keeping Search disabled until that finishes. The plant filter is held in
' oPlant, which the pick and clear buttons set and LoadDatos reads. LoadDatos sends the same three
' filter values to both the page query and the count query. The grid's add, edit, delete and query
' events open dialogs or call the service, then reload through LoadDatos.
Imports FensaLia
Imports TorreVo
Imports Oracle.DataAccess.Client
Imports WcfEntities
Imports System.ComponentModel

Public Class QueryTmtTerminalsForm_Mod
    Implements CCLIDatagridControl

    ''' <summary>
    ''' Kept from the constructor; it is handed to every child dialog, and its UserName is sent with
    ''' deletes.
    ''' </summary>
    Private ctx As SecurityContext
    ''' <summary>
    ''' One service instance serves both the worker thread (terminal types) and the UI thread
    ''' (search and delete calls).
    ''' </summary>
    Private ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    ''' <summary>
    ''' Plant picked as a filter, or Nothing when no plant filter applies. BtnPlants_Click sets it,
    ''' BtnPlantsSupr_Click clears it, and LoadDatos reads it.
    ''' </summary>
    Dim oPlant As TMT_PLANTS

    Public Sub New(ByRef _ctx As SecurityContext)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        WindowState = FormWindowState.Maximized
        ' Set before SetResources and before Load, so it is ready for any later dialog or delete.
        ctx = _ctx
        SetResources()
    End Sub

#Region "Inicializar Pantalla"
#Region "BackgroundWorker1"
    ''' <summary>
    ''' Used only to load terminal types off the UI thread; its completion handler binds the result
    ''' to CmbTerminalType.
    ''' </summary>
    Dim WithEvents BackgroundWorker1 As New BackgroundWorker
    ''' <summary>
    ''' Written by DoWork on the worker thread and read only in RunWorkerCompleted, after the work
    ''' has finished.
    ''' </summary>
    Dim TerminalTypes As List(Of TMT_TERMINAL_TYPES_VL)
    Dim Plants As List(Of TMT_PLANTS_VL)

    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is already running, so a call made while busy does
        ' nothing.
        If BackgroundWorker1.IsBusy Then
        Else
            ' Start the asynchronous operation.
            BackgroundWorker1.RunWorkerAsync()
        End If

    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object,
                                         e As DoWorkEventArgs) _
                                         Handles BackgroundWorker1.DoWork
        Try
            ' This runs on a worker thread, so it only fills the list and touches no controls. A
            ' failed call is passed to the completion handler through e.Error.
            TerminalTypes = ServiceMaintenance.TmtTerminalTypesGetByCList(Nothing)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ' This event handler deals with the results of the background operation.
    Private Sub BackgroundWorker1_RunWorkerCompleted(
        ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) _
        Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' RunWorkerCompleted runs on the UI thread, so a failure from DoWork arrives here as
            ' e.Error instead of as a thrown exception.
            If e.Error IsNot Nothing Then
                CCLUtilidades.ShowError(e.Error)
                ' Return still runs the Finally block, so Search is re-enabled and the cursor
                ' restored even when loading failed.
                Return
            End If
            ' The combo binds to an array built from the list, using TTT_NAME as the text shown
            ' and TTT_ID as SelectedValue, which LoadDatos passes to the service.
            CmbTerminalType.DataSource = TerminalTypes.ToArray
            CmbTerminalType.DisplayMember = "TTT_NAME"
            CmbTerminalType.ValueMember = "TTT_ID"
            CmbTerminalType.SelectedIndex = 0

        Catch ex As Exception
            Throw
        Finally
            ' This is the only place Search is re-enabled after Load disables it, so no search
            ' runs before the terminal-type combo has a data source.
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            TxtName.Focus()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Loads the form and control captions from the language resource file; the Using block
    ''' disposes the resource set. The search group and the Search button share one caption key.
    ''' </summary>
    Private Sub SetResources()
        Using rm = New Resources.ResXResourceSet(My.Resources.langFile)
            Text = rm.GetString("TmtTerminalsNameFrm")
            LblTitle.Text = rm.GetString("TmTerminalsTitleQueryLbl")
            BtnSearch.Text = rm.GetString("AppSearchBtn")
            GrpSearch.Text = rm.GetString("AppSearchBtn")
            LblPlant.Text = rm.GetString("TmtPlantNameLbl")
            LblName.Text = rm.GetString("TmtTerminalNameLbl")
            LblTerminalType.Text = rm.GetString("TmtTerminalTypeLbl")
            LblPathMenu.Text = rm.GetString("TmtTerminalsPathMenuLbl")
        End Using
    End Sub

    Private Sub LoadValuesForm()
        ' Edit and delete stay off until LoadDatos returns a nonzero row count.
        CCLDatagridControl1.CCLBotonEditar.Enabled = False
        CCLDatagridControl1.CCLBotonEliminar.Enabled = False
    End Sub

    Private Sub QueryTmtDepartmentsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Disabled here and re-enabled only in RunWorkerCompleted; the wait cursor is reset in
            ' that handler's Finally block too.
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            LoadValuesForm()
            ' Starts asynchronously and returns at once, so the column setup below runs while the
            ' terminal types are still loading.
            StartWorker1()
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()
        Catch exc As Exception
            Throw
        Finally
        End Try
    End Sub
#End Region

#Region "BtnPlants"
    ''' <summary>
    ''' 1 shows only the pick-plant button and 2 shows only the clear button; any other value leaves
    ''' both hidden, because both are hidden first.
    ''' </summary>
    Private Sub ShowCharBtns(ByVal ActionShow As Long)
        Try
            BtnPlants.Visible = False
            BtnPlantsSupr.Visible = False
            Select Case ActionShow
                Case 1
                    BtnPlants.Visible = True
                Case 2
                    BtnPlantsSupr.Visible = True
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BtnPlants_Click(sender As Object, e As EventArgs) Handles BtnPlants.Click
        Try
            Dim oFindTmtPlantsForm As New FindTmtPlantsForm(ctx, Util.ActionForm.QUERY, True)
            ' The value returned by the dialog is kept as the plant, but it is used only when it
            ' is not Nothing and DialogResult is OK. Otherwise, oPlant keeps whatever the dialog
            ' returned and the pick button is shown again.
            oPlant = oFindTmtPlantsForm.ShowDialog()
            If Not oPlant Is Nothing AndAlso oFindTmtPlantsForm.DialogResult = DialogResult.OK Then
                LblPlantValue.Text = oPlant.PLT_NAME
                ShowCharBtns(2)
            Else
                ShowCharBtns(1)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub
#End Region

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            LoadDatos(True)
        Catch ex As Exception

        End Try
    End Sub

    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados
        Try
        Catch ex As Exception
        End Try
    End Sub

    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Try
            ' Five visible columns come first: terminal name, IP address, terminal type, plant
            ' name and UID. Each caption comes from the resource file.
            CCLDatagridControl1.AgregarColumnas("TER_NAME", Util.GetResxMessage("TmtTerminalLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Cadena, True, True, True, TorreVo.Controls.TipoOrden.AscendenteDescendenteSinOrden, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Ninguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TER_IPADDRESS", Util.GetResxMessage("TmtTerminalsIpAddressLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Cadena, True, True, True, TorreVo.Controls.TipoOrden.AscendenteDescendente, True, True, 150, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Ninguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TTT_NAME", Util.GetResxMessage("TmtTerminalTypeNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Cadena, True, True, True, TorreVo.Controls.TipoOrden.AscendenteDescendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Ninguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PLT_NAME", Util.GetResxMessage("TmtPlantNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Cadena, True, True, True, TorreVo.Controls.TipoOrden.AscendenteDescendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Ninguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TER_UID", Util.GetResxMessage("TmtTerminalsUidLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Cadena, True, True, True, TorreVo.Controls.TipoOrden.AscendenteDescendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Ninguno, "", False, False, Nothing)

            ' These columns carry ids, codes and states from the result rows, captioned with their
            ' raw field names. Unlike the columns above, they pass False as the seventh and
            ' eleventh arguments. The delete handler reads TER_ID from the row.
            CCLDatagridControl1.AgregarColumnas("TER_ID", "TER_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Cadena, True, False, True, TorreVo.Controls.TipoOrden.AscendenteDescendente, True, False, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Ninguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TER_PLANT_ID", "TER_PLANT_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Cadena, True, False, True, TorreVo.Controls.TipoOrden.AscendenteDescendente, True, False, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Ninguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TER_TYPE_ID", "TER_TYPE_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Cadena, True, False, True, TorreVo.Controls.TipoOrden.AscendenteDescendente, True, False, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Ninguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PLT_CODE", "PLT_CODE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Cadena, True, False, True, TorreVo.Controls.TipoOrden.AscendenteDescendente, True, False, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Ninguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("PLT_STATE", "PLT_STATE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Cadena, True, False, True, TorreVo.Controls.TipoOrden.AscendenteDescendente, True, False, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Ninguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TTT_CODE", "TTT_CODE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Cadena, True, False, True, TorreVo.Controls.TipoOrden.AscendenteDescendente, True, False, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Ninguno, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TTT_STATE", "TTT_STATE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.Cadena, True, False, True, TorreVo.Controls.TipoOrden.AscendenteDescendente, True, False, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Ninguno, "", False, False, Nothing)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs one filtered, paged query and one count query with the same filter values, so the page
    ''' and the total agree. Search, add, edit and Enter pass True; delete and the grid's own query
    ''' event pass False.
    ''' </summary>
    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try
            Dim ID_PLT As Long = 0
            ' The search and plant buttons stay disabled during the calls, so the filter cannot
            ' change mid-query; Finally turns them back on.
            BtnSearch.Enabled = False
            BtnPlants.Enabled = False
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' A plant id of 0 is sent when no plant is picked. For example, after the clear
            ' button, oPlant is Nothing and the query gets 0.
            If Not oPlant Is Nothing Then ID_PLT = oPlant.PLT_ID
            ' Paging start, page size and ordering come from the grid itself; the second service
            ' call supplies the total row count the grid uses.
            CCLDatagridControl1.DataSource(Of VMT_TERMINALS_VO1)(ServiceMaintenance.TmtTerminalsGetByFilter(ID_PLT, TxtName.Text, CmbTerminalType.SelectedValue, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento), ServiceMaintenance.TmtTerminalsGetByFilterCount(ID_PLT, TxtName.Text, CmbTerminalType.SelectedValue))

            ' Edit and delete are enabled only when the count query reported at least one row; for
            ' example, a filter matching nothing leaves both disabled.
            If CCLDatagridControl1.CantidadTotalFilasEstimadas > 0 Then
                CCLDatagridControl1.CCLBotonEditar.Enabled = True
                CCLDatagridControl1.CCLBotonEliminar.Enabled = True
            Else
                CCLDatagridControl1.CCLBotonEditar.Enabled = False
                CCLDatagridControl1.CCLBotonEliminar.Enabled = False
            End If

        Catch exc As Exception
            CCLUtilidades.ShowError(exc)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
            BtnPlants.Enabled = True
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
            Dim oCreateEditTmtTerminalsForm As New CreateEditTmtTerminalsForm(ctx, Util.ActionForm.CREAR, Nothing)
            ' The grid reloads only when the create dialog returns OK, so cancelling leaves the
            ' current page as it is.
            If oCreateEditTmtTerminalsForm.ShowDialog() = DialogResult.OK Then
                LoadDatos(True)
            End If
        Catch exc As Exception
            CCLUtilidades.ShowError(exc)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            ' The selected DataRow is passed to the edit dialog, which can therefore read the
            ' hidden id and code columns loaded in LoadColumnas.
            Dim oCreateEditTmtTerminalsForm As New CreateEditTmtTerminalsForm_Mod(ctx, Util.ActionForm.EDITAR, Row)
            If oCreateEditTmtTerminalsForm.ShowDialog() = DialogResult.OK Then
                LoadDatos(True)
            End If
        Catch exc As Exception
            CCLUtilidades.ShowError(exc)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            Using rm = New Resources.ResXResourceSet(My.Resources.LangFile)
                ' Yes is the default button, so pressing Enter confirms the delete.
                If MessageBox.Show(rm.GetString("TmtTerminalsMsgBoxConfirmDeletedAlert"), rm.GetString("TmtTerminalsMsgBoxConfirmAlert"),
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                   MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    ' The row's TER_ID is converted to Long and sent with the current user name.
                    ' If the row lacks that column or the value cannot be converted, the Catch
                    ' below shows the message.
                    ServiceMaintenance.TmtTerminalsDelete(CLng(Row("TER_ID")), ctx.UserName)
                    MessageBox.Show(Util.GetResxMessage("TmtTerminalsMsgBoxSuccessDeletedAlert"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    ' Reloads with False, as the grid's own query event does.
                    LoadDatos(False)
                End If
            End Using
        Catch ex As Exception
            ' Errors here are shown through Util.GetInnerExceptionMessage2 in a plain message box,
            ' unlike the other handlers, which use CCLUtilidades.ShowError.
            MessageBox.Show(Util.GetInnerExceptionMessage2(ex), "Error",
                        MessageBoxButtons.OK, MessageBoxIcon.Error,
                        MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)
        Catch exc As Exception
            CCLUtilidades.ShowError(exc)
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter in either the name box or the type combo runs a fresh search with the current
    ''' filters.
    ''' </summary>
    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtName.KeyUp, CmbTerminalType.KeyUp
        If e.KeyCode.Equals(Keys.Enter) Then
            LoadDatos(True)
        End If
    End Sub

    Private Sub BtnPlantsSupr_Click(sender As Object, e As EventArgs) Handles BtnPlantsSupr.Click
        Try
            ' Clearing oPlant makes the next LoadDatos send plant id 0; the label is emptied and
            ' only the pick button is shown again.
            oPlant = Nothing
            LblPlantValue.Text = ""
            ShowCharBtns(1)
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
