' Query screen for task type configuration records, filtered by owner text, depot text and a task
' type chosen from a combo. On load it disables the grid's add, edit and delete buttons and
' defines the grid columns. It also fills the task type combo on a background worker, whose
' completion handler binds the list and re-enables search. The search button, Enter in any filter
' field and the grid's own query event all go through LoadDatos, which fetches one page plus a
' total count using the same filters. Editing a row opens a modal edit form and reloads the grid
' when that form returns OK.
Imports TorreVo
Imports FensaLia


Public Class QueryTmtTaskTypesConfigForm_Mod
    Implements CCLIDatagridControl
    ''' <summary>
    ''' Security context handed in by the caller; in this form it is only passed on to the edit
    ''' dialog.
    ''' </summary>
    Dim ctx As SecurityContext

    ''' <summary>
    ''' One service instance per form, called from the worker thread for the task type list and from
    ''' the UI thread for grid data.
    ''' </summary>
    Dim ServiceMaintenance As IServiceMaintenance = New ServiceMaintenance
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Written by DoWork on the worker thread and read by RunWorkerCompleted on the UI thread; it
    ''' stays Nothing until a fetch succeeds.
    ''' </summary>
    Private TaskTypes As List(Of TMT_TASK_TYPES_VL)

    Public Sub New(ByRef _ctx As SecurityContext)

        ' This call is required by the designer.
        InitializeComponent()

        'Maximize window
        Me.WindowState = FormWindowState.Maximized

        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx

        'Set resources
        SetResources()

    End Sub

    Private Sub SetResources()
        ' Each caption is looked up by key in the language resource file, and the set is disposed
        ' at the end of the Using block. GrpSearch reuses the search button's key, so both show
        ' the same text.
        Using rr As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = rr.GetString("TmtTaskTypesConfigNameFrm")
            LblTitle.Text = rr.GetString("TmtTaskTypesConfigTitleQueryLbl")
            BtnSearch.Text = rr.GetString("AppSearchBtn")
            GrpSearch.Text = rr.GetString("AppSearchBtn")

            LblOwner.Text = rr.GetString("TmtOwnerNameLbl")
            LblDepot.Text = rr.GetString("TmtDepotNameLbl")
            LblTaskType.Text = rr.GetString("TmtTaskTypeNameLbl")
            LblPathMenu.Text = rr.GetString("TmtTaskTypeConfigPathMenuLbl")

        End Using
    End Sub

    Public Sub StartWorker1()
        'Lanzar consulta de modelo
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If
        BackgroundWorker1.RunWorkerAsync()

    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Any exception is passed on, so after a failed call TaskTypes stays Nothing and
            ' RunWorkerCompleted receives the error in e.Error.
            TaskTypes = ServiceMaintenance.TmtTaskTypesGetByCList()
        Catch ex As Exception
            Throw
        End Try



    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Exit Sub still runs the Finally block, so the search button, cursor and focus are
            ' restored even when the fetch failed.
            If e.Error IsNot Nothing Then
                TorreVo.CCLUtilidades.ShowError(e.Error)
                Exit Sub
            End If
            ' DisplayMember and ValueMember name properties of TMT_TASK_TYPES_VL; the TTT_ID
            ' values become what LoadDatos reads back through SelectedValue.
            CmbTaskType.DataSource = TaskTypes.ToArray
            CmbTaskType.DisplayMember = "TTT_NAME"
            CmbTaskType.ValueMember = "TTT_ID"
            ' With an empty list this assignment throws; the bare Catch swallows it and Finally
            ' still re-enables the search.
            CmbTaskType.SelectedIndex = 0
        Catch
        Finally
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
            TxtOwner.Focus()
        End Try



    End Sub


    Private Sub LoadValuesForm()
        ' The grid's add, edit and delete buttons start disabled; LoadDatos enables edit once a
        ' query returns rows.
        CCLDatagridControl1.CCLBotonAgregar.Enabled = False
        CCLDatagridControl1.CCLBotonEditar.Enabled = False
        CCLDatagridControl1.CCLBotonEliminar.Enabled = False
    End Sub


    Private Sub QueryTmtTaskTypesConfigForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Search stays disabled until the worker's completion handler has run.
            BtnSearch.Enabled = False
            LoadValuesForm()
            ' The worker runs in parallel, and its completion event is delivered through the UI
            ' message loop, so the combo is filled only after this Load handler has returned and
            ' the columns are defined.
            StartWorker1()
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()

        Catch ex As Exception
            Throw
        Finally
            TxtOwner.Focus()
        End Try
    End Sub

    Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados
        Try
        Catch ex As Exception
        End Try
    End Sub
    Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Try
            ' Column keys must match property names of the VMT_TASKTYPES_CONFIG_VO1 rows. The edit
            ' handler reads TTC_OWNER_ID and TTC_DEPOT_ID from the row, so those columns must stay
            ' defined even though they are hidden.
            CCLDatagridControl1.AgregarColumnas("OWN_UID", Util.GetResxMessage("TmtOwnersUidLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPersonalizado, True, True, True, TorreVo.Controls.TipoOrden.Sin_Orden, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("OWN_NAME", Util.GetResxMessage("TmtOwnerNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPersonalizado, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 150, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("DPT_NAME", Util.GetResxMessage("TmtDepotNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPersonalizado, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TTT_NAME", Util.GetResxMessage("TmtTaskTypeNameLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPersonalizado, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)

            'hidden
            CCLDatagridControl1.AgregarColumnas("DPT_CODE", "DPT_CODE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPersonalizado, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("DPT_ID", "DPT_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPersonalizado, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("DPT_STATE", "DPT_STATE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPersonalizado, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("OWN_PCL", "OWN_PCL", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPersonalizado, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("OWN_STATE", "OWN_STATE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPersonalizado, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("OWN_UID", "OWN_UID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPersonalizado, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TTC_DEPOT_ID", "TTC_DEPOT_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPersonalizado, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TTC_ID", "TTC_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPersonalizado, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TTC_OWNER_ID", "TTC_OWNER_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPersonalizado, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TTC_TASKS_QTY", "TTC_TASKS_QTY", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPersonalizado, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TTC_TASKTYPE_ID", "TTC_TASKTYPE_ID", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPersonalizado, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TTT_CODE", "TTT_CODE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPersonalizado, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            CCLDatagridControl1.AgregarColumnas("TTT_STATE", "TTT_STATE", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBoxPersonalizado, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, True, 80, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)


        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Initialize is handed to CCLPaginacionRegistroInicial to get the first record of the page.
    ''' The search paths pass True, and the grid's own query event passes False.
    ''' </summary>
    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try


            Dim Owner As String
            Dim Depot As String
            Dim TkType As Long

            Owner = ""
            Depot = ""
            TkType = 0

            ' The service calls run synchronously on the UI thread; Finally restores the cursor
            ' and button whether they succeed or not.
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor

            'Load parameters
            Owner = TxtOwner.Text
            Depot = TxtDepot.Text
            ' A selected value equal to 0 leaves TkType at 0, while any other value, such as a
            ' TTT_ID of 15, becomes 15 through CLng. TkType then goes to both service calls
            ' unchanged.
            If CmbTaskType.SelectedValue <> "0" Then
                TkType = CLng(CmbTaskType.SelectedValue)
            End If

            ' The page query and the count query get the same Owner, Depot and TkType, so the
            ' total the grid shows matches the filtered rows. The page start, page size and
            ' ordering come from the grid control.
            CCLDatagridControl1.DataSource(Of VMT_TASKTYPES_CONFIG_VO1)( _
                ServiceMaintenance.TmtTaskTypesConfigGetByFilter(CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento(""), Owner, Depot, TkType), _
                ServiceMaintenance.TmtTaskTypesConfigGetCountByFilter(Owner, Depot, TkType))

            ' Editing is offered only when the filtered total is above zero; with no rows, both
            ' edit and delete are turned off. Add stays disabled from LoadValuesForm.
            If CCLDatagridControl1.CantidadTotalFilasEstimadas > 0 Then
                CCLDatagridControl1.CCLBotonEditar.Enabled = True
            Else
                CCLDatagridControl1.CCLBotonEditar.Enabled = False
                CCLDatagridControl1.CCLBotonEliminar.Enabled = False
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            Me.Cursor = Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub
    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        Try
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        Try
            ' Owner and depot IDs are read from the hidden TTC_OWNER_ID and TTC_DEPOT_ID columns
            ' with CLng; a value that cannot convert raises an exception, which is rethrown to the
            ' caller.
            Dim FrmConfigForm = New CreateEditTmtTaskTypesConfigForm_Mod(ctx, Util.ActionForm.EDITAR, CLng(Row("TTC_OWNER_ID")), CLng(Row("TTC_DEPOT_ID")), Row)
            ' Only an OK result reloads, and it passes Initialize True, so the grid is requeried
            ' from the start with the current filters.
            If FrmConfigForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                LoadDatos(True)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
        Catch ex As Exception
            MessageBox.Show(Util.GetInnerExceptionMessage2(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            ' Runs the same filtered query as the search button, differing only in the Initialize
            ' flag handed to the grid's paging.
            LoadDatos(False)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub


    ''' <summary>
    ''' One handler serves all three filter controls. Enter runs the same search as the button, even
    ''' while BtnSearch is disabled during the initial combo load.
    ''' </summary>
    Private Sub Search_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtOwner.KeyUp, TxtDepot.KeyUp, CmbTaskType.KeyUp
        If e.KeyCode.Equals(Keys.Enter) Then
            LoadDatos(True)
        End If
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        Try
            LoadDatos(True)
        Catch
            Throw
        End Try

    End Sub

End Class
