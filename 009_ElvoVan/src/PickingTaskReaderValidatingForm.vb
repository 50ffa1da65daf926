' A picking-task validation screen: the operator enters a task number, the task's lines are loaded
' into the grid, and then each product is confirmed by SKU with a quantity typed on an on-screen
' keypad. Pressing Enter in TxtTaskId calls LoadDatos, which checks the task's state, fills the
' grid and sets TaskTpkId. Each SKU then goes through ProcesarSku: SetIgual turns the keypad text
' into a number, the service records the quantity, and the matching grid row is updated. After
' that, the row order and the progress bar are recomputed, and the task finishes by itself once
' the validated total equals the selected total. Initialize resets all of this shared state; it is
' reached from F4, the task label and FinalizarTarea.
Imports System.ComponentModel
Imports TorreVo

Public Class PickingTaskReaderValidatingForm
    Implements TorreVo.CCLIDatagridControl
    ''' <summary>
    ''' Supplies UserName, Owner.OWN_ID and Depot.DPT_ID to every service call on this form.
    ''' </summary>
    Dim ctx As FensaLia.SecurityContext
    Dim service As IServiceOutbound
    Dim TplQty As Int64 = 0
    ''' <summary>
    ''' Header rows for the entered task; LoadDatos reads only element 0 for state, TPK id and
    ''' destination.
    ''' </summary>
    Dim oPickingTasks As List(Of VOB_PICKING_TASKS_VO1)
    ''' <summary>
    ''' Set by LoadDatos from the first task row and passed to the line lookup, to
    ''' sp_process_picking_line3 and to the Reestablecer delete call.
    ''' </summary>
    Dim TaskTpkId As Int64 = 0
    Dim TaskLocationId As Int64 = 0
    Dim TaskLocationType As String = String.Empty
    Dim TaskProgress As Int64 = 0
    ''' <summary>
    ''' Action names granted to the user; InitializeSecurityForm replaces it with an empty list on
    ''' failure, so later Contains calls still have a list to query.
    ''' </summary>
    Dim Resources As List(Of String)
    ''' <summary>
    ''' Holding this action lets the user finish a task before every selected unit is validated.
    ''' </summary>
    Dim PickingTaskCompleteAction As String = "PickingTaskValidatingCompleteAction"
    Dim dsPicking As OutboundPickingDataSet = Nothing
    Dim RowsPickingTasksVo1() As OutboundPickingDataSet.VOB_PICKING_TASKS_VO1Row
    Dim RowsPickingLinesItemsVo1() As OutboundPickingDataSet.VOB_PICKINGLINE_ITEMS_VO1Row
    ''' <summary>
    ''' Scratch array shared by ValidatedPickingClosing, ProcesarSku and SendQtyvalidated; each call
    ''' overwrites it.
    ''' </summary>
    Dim Rows() As DataRow
    ''' <summary>
    ''' Grid sums recomputed by InitProgressBarr; ProcesarSku also writes numTotalQtyValidated from
    ''' the service result before InitProgressBarr recomputes it.
    ''' </summary>
    Dim numTotalTplQtySelected As Decimal = 0
    Dim numTotalQtyValidated As Decimal = 0
    Dim numPorcentaje As Decimal = 0
    ''' <summary>
    ''' Set while Timer1_Tick runs SendQtyvalidated, so a tick that arrives during a run skips the
    ''' work.
    ''' </summary>
    Dim boolSendQtyValidated As Boolean = False
    ''' <summary>
    ''' Last SKU text sent to the service, written to the error log when a scan fails.
    ''' </summary>
    Dim TskSkuId As String = ""

    ''' <summary>
    ''' Only stores the context and creates the service; permissions and grid columns are loaded
    ''' later in the Load handler.
    ''' </summary>
    Public Sub New(ByRef ctx As FensaLia.SecurityContext)
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        Me.ctx = ctx
        Me.service = New ServiceOutbound
        Me.SetResources()
    End Sub
    Private Sub SetResources()
        Using resxSet As System.Resources.ResXResourceSet = New System.Resources.ResXResourceSet(My.Resources.langFile)
            LblTitle.Text = resxSet.GetString("PickingTaskReaderValidatingFormTitleLbl")
        End Using
    End Sub
    ''' <summary>
    ''' F4 starts a new task. F5 goes through FinalizarTarea, which does nothing while
    ''' btnFinalizarTarea is disabled, so the key follows the same rule as the button.
    ''' </summary>
    Private Sub PickingTaskReaderForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F4 Then
                InitializeTask()
            End If
            If e.KeyCode = Keys.F5 Then
                FinalizarTarea(False)
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    Public Sub InitializeSecurityForm()
        Try
            Resources = service.TscResourcesByUserList(ctx.UserName.ToString)

            ' Initialize disables the button again, and LoadDatos and InitProgressBarr decide its
            ' final state once a task is loaded.
            btnFinalizarTarea.Enabled = Resources.Contains(PickingTaskCompleteAction)
        Catch ex As Exception
            Resources = New List(Of String)
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' The order matters: Resources must exist before InitProgressBarr calls Contains, and
    ''' Initialize hides the "Reestablecer" toolbar item, which LoadBotonesPersonalizados must have
    ''' created first.
    ''' </summary>
    Private Sub PickingTaskReaderForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            InitializeSecurityForm()
            LoadColumnas()
            LoadBotonesPersonalizados()
            Initialize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' For each grid row, looks up the VOB_PICKING_TASKLINES_VO1 rows with the same TPL_ID and
    ''' returns True at the first one whose validated quantity differs. For example, grid TPL_ID 7
    ''' at 5 against a stored 3 gives True. It returns False when all match or nothing matches.
    ''' </summary>
    Private Function ValidatedPickingClosing() As Boolean
        Dim bResult As Boolean = False

        Try
            For i As Integer = 0 To Me.CCLDatagridControl1.CCLDatos.Datos.Rows.Count - 1 Step 1
                ' TPL_ID is concatenated without quotes, so the filter treats it as a number.
                Rows = dsPicking.VOB_PICKING_TASKLINES_VO1.Select("TPL_ID = " & Me.CCLDatagridControl1.CCLDatos.Datos.Rows(i).Item("TPL_ID") & "")
                For j As Integer = 0 To Rows.Length - 1 Step 1
                    If Not Rows(j).Item("TPL_QTY_VALIDATED") = Me.CCLDatagridControl1.CCLDatos.Datos.Rows(i).Item("TPL_QTY_VALIDATED") Then
                        Return True
                    End If
                Next
            Next
        Catch ex As Exception
            Throw ex
        End Try
        Return bResult
    End Function
    Private Sub Initialize()
        Try
            numTotalTplQtySelected = 0
            numTotalQtyValidated = 0
            numPorcentaje = 0
            ' The reset button stays hidden until LoadDatos accepts a task in a valid state.
            CCLDatagridControl1.CCLToolBarr.Items("Reestablecer").Visible = False
            pnlTeclado.Enabled = False
            ' The grid is hidden and its layout suspended while its data is cleared; the Finally
            ' block restores both even if a step throws.
            CCLDatagridControl1.SuspendLayout()
            CCLDatagridControl1.CCLDataGridView.Visible = False
            Application.DoEvents()
            Me.CCLDatagridControl1.CCLDatos.Datos.Clear()
            btnFinalizarTarea.Enabled = False
            pnlEstado.Visible = False
            lblEstado.Text = ""
            ' Starting total shown before any task is loaded; InitProgressBarr later replaces it
            ' with "validated / selected".
            lblTotalCantidad.Text = TplQty
            ProgressBar1.Minimum = 0
            ProgressBar1.Maximum = 100
            ProgressBar1.Value = 0
            TxtSku.Text = ""
            TxtCantidad.Text = ""
            TxtTaskId.Text = ""
            ' Both boxes stay read-only until a task loads; ProcesarSku checks TxtSku.ReadOnly to
            ' reject scans when no task is active.
            TxtSku.ReadOnly = True
            TxtCantidad.ReadOnly = True
            ' TxtTaskId and lblTskId are swapped by BringToFront: the box is in front while a task
            ' is awaited, and the label is in front once one is loaded.
            TxtTaskId.BringToFront()
            TxtTaskId.Focus()
        Finally
            CCLDatagridControl1.CCLDataGridView.Visible = True
            CCLDatagridControl1.ResumeLayout()
            Application.DoEvents()
        End Try
    End Sub

    ''' <summary>
    ''' Gives each grid row its sort key: 2 when selected and validated differ (for example 10
    ''' selected, 4 validated), 3 when they are equal. ProcesarSku then sets 1 on the row just
    ''' scanned, so with ascending sort the scanned line comes first, then pending lines, then
    ''' completed ones.
    ''' </summary>
    Private Sub InitOrdenLectura()
        Try
            For i As Integer = 0 To Me.CCLDatagridControl1.CCLDatos.Datos.Rows.Count - 1 Step 1
                If Not Me.CCLDatagridControl1.CCLDatos.Datos.Rows(i).Item("TPL_QTY_SELECTED") = Me.CCLDatagridControl1.CCLDatos.Datos.Rows(i).Item("TPL_QTY_VALIDATED") Then
                    Me.CCLDatagridControl1.CCLDatos.Datos.Rows(i).Item("ORDEN_LECTURA") = 2
                End If
                If Me.CCLDatagridControl1.CCLDatos.Datos.Rows(i).Item("TPL_QTY_SELECTED") = Me.CCLDatagridControl1.CCLDatos.Datos.Rows(i).Item("TPL_QTY_VALIDATED") Then
                    Me.CCLDatagridControl1.CCLDatos.Datos.Rows(i).Item("ORDEN_LECTURA") = 3
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub TxtTaskId_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTaskId.KeyPress
        Try
            ' ChrW(13) is the Enter key, which a barcode scanner usually sends after the code.
            If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
                If Not String.IsNullOrEmpty(Me.TxtTaskId.Text) Then
                    ' A non-numeric id is rejected here, before any service call is made.
                    If IsNumeric(Me.TxtTaskId.Text) Then
                        LoadDatos(True)
                        If oPickingTasks.Count > 0 Then

                        End If
                    Else
                        CCLUtilidades.ShowAlert("La tarea ingresada no es valida")
                    End If
                End If

            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)

        End Try
    End Sub
    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados
        Try
            ' Added once at load and kept hidden; LoadDatos shows it only for tasks in an accepted
            ' state.
            CCLDatagridControl1.AgregarBoton("Reestablecer", "Reestablecer", My.Resources.importfromfile, True)
            CCLDatagridControl1.CCLToolBarr.Items("Reestablecer").Visible = False
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        Try
            ' Paging is done locally on the rows already loaded.
            CCLDatagridControl1.PaginacionPorDefecto(TorreVo.CCLDatagridControl.TipoPaginacion.Local)
            Using resxSet As System.Resources.ResXResourceSet = New System.Resources.ResXResourceSet(My.Resources.langFile)

                CCLDatagridControl1.AgregarColumnas("TPK_ID", "TPK_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.DESC, False, True, 100, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("MAI_SKU2", "MAI_SKU2", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.DESC, False, True, 100, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
                ' Holds the sort key written by InitOrdenLectura and ProcesarSku; it is the one
                ' column declared with ascending order.
                CCLDatagridControl1.AgregarColumnas("ORDEN_LECTURA", "ORDEN_LECTURA", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.Asc, False, True, 100, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("MAI_SKU", "Sku", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.DESC, False, False, 150, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("MAI_DESCRIPTION", "Descripción", True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.DESC, False, False, 400, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
                ' The TPL_QTY_SELECTED, TPL_QTY_VALIDATED and MAI_SKU names must match the ones
                ' used by the Compute and Select calls in InitProgressBarr and ProcesarSku.
                CCLDatagridControl1.AgregarColumnas("TPL_QTY", "Cantidad Requerida", True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.DESC, False, False, 180, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("TPL_QTY_SELECTED", "Cantidad Alistada", True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.DESC, False, False, 180, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
                CCLDatagridControl1.AgregarColumnas("TPL_QTY_VALIDATED", "Cantidad Registrada", True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.DESC, False, False, 180, TorreVo.Controls.TipoDeLetra.Normal, 0, False, False, "A", "I", "", False, TorreVo.Controls.CCLBoolean.Falso, "", False, False, Nothing)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds dsPicking for the id in TxtTaskId. It accepts the task only in states PE, AC, WP,
    ''' PS or CP, then loads the task's lines into the grid. Missing and invalid tasks raise an
    ''' error message and clear the id box.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try
            pnlEstado.Visible = False
            lblEstado.Text = ""
            dsPicking = New OutboundPickingDataSet
            oPickingTasks = service.TobPickingTasksVo1GetListByTaskId(TxtTaskId.Text)
            ' MissingSchemaAction.Ignore drops any properties of the service objects that have no
            ' matching column in the typed table.
            dsPicking.VOB_PICKING_TASKS_VO1.Merge(TorreVo.CCLUtilidades.ToDataTable(oPickingTasks), True, MissingSchemaAction.Ignore)

            If oPickingTasks.Count > 0 Then
                ' Only the first header row's state is checked.
                If oPickingTasks(0).TSK_STATE = "PE" Or oPickingTasks(0).TSK_STATE = "AC" Or oPickingTasks(0).TSK_STATE = "WP" Or oPickingTasks(0).TSK_STATE = "PS" Or oPickingTasks(0).TSK_STATE = "CP" Then
                    CCLDatagridControl1.CCLToolBarr.Items("Reestablecer").Visible = True
                    lblEstado.Text = oPickingTasks(0).TST_DESCRIPTION
                    TaskTpkId = oPickingTasks(0).TPK_ID
                    TaskLocationId = oPickingTasks(0).TPK_LOCATIONDST_ID
                    TaskLocationType = oPickingTasks(0).TPK_LOCATIONDST_TYPE
                    TaskProgress = oPickingTasks(0).TPL_TASK_PROGRESS
                    ' Runs before the new lines are bound, so it sees the grid's current content;
                    ' the RunWorkerCompleted handler computes the progress again later.
                    InitProgressBarr()
                    ' The lines are fetched by owner, depot and the TPK id of the task.
                    dsPicking.VOB_PICKING_TASKLINES_VO4.Merge(TorreVo.CCLUtilidades.ToDataTable(service.GetListPickingTaskLinesVO4(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TaskTpkId)), True, MissingSchemaAction.Ignore)


                    ' A null validated quantity becomes 0, so the Compute sums and the "+=" in
                    ' ProcesarSku get numbers rather than DBNull.
                    For i As Integer = 0 To dsPicking.VOB_PICKING_TASKLINES_VO4.Rows.Count - 1 Step 1
                        If dsPicking.VOB_PICKING_TASKLINES_VO4(i).IsTPL_QTY_VALIDATEDNull Then
                            dsPicking.VOB_PICKING_TASKLINES_VO4(i).TPL_QTY_VALIDATED = 0
                        End If
                    Next

                    CCLDatagridControl1.DataSource(dsPicking.VOB_PICKING_TASKLINES_VO4, dsPicking.VOB_PICKING_TASKLINES_VO4.Rows.Count)
                    pnlEstado.Visible = True

                    TxtCantidad.Text = String.Empty
                    lblTskId.Text = TxtTaskId.Text
                    btnFinalizarTarea.Enabled = False
                    pnlTeclado.Enabled = False
                    TxtSku.ReadOnly = True
                    ' The keypad ends up enabled, after the earlier line disabled it.
                    pnlTeclado.Enabled = True
                    ' Finishing is allowed here for users holding the complete action. InitProgressBarr
                    ' also allows anyone once the loaded grid shows validated equal to selected.
                    btnFinalizarTarea.Enabled = Me.Resources.Contains(Me.PickingTaskCompleteAction)
                    ' Making TxtSku writable is what lets ProcesarSku accept scans.
                    TxtSku.ReadOnly = False
                    TxtSku.Focus()
                    lblTskId.BringToFront()
                Else
                    CCLUtilidades.ShowError("La tarea ingresada no tiene un estado valido")
                    TxtTaskId.Text = ""
                End If
            Else
                CCLUtilidades.ShowError("La tarea ingresada no existe")
                TxtTaskId.Text = ""
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Once the grid's background work completes, the sort keys and progress are recomputed and the
    ''' binding is sorted by ORDEN_LECTURA, putting the last scanned row first.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLBackgroundWorkerRunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles CCLDatagridControl1.CCLBackgroundWorkerRunWorkerCompleted
        Try
            InitOrdenLectura()
            InitProgressBarr()
            Me.CCLDatagridControl1.BindingSource.Sort = "ORDEN_LECTURA asc"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TxtSku_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSku.KeyPress
        Try


            ' Enter after a scanned SKU submits it together with the keypad quantity.
            If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
                ProcesarSku()
            End If

        Catch ex As Exception

            ' Made (when missing) by the VB file calls that open the log below: under Mono, System.IO took
            ' "C:\log_sw" as one folder's name, and the writer looks for C:/log_sw.
            My.Computer.FileSystem.CreateDirectory("C:\log_sw")

            ' Appends the task id, error message and last SKU to the log, opens the log in
            ' Notepad, and then shows the error. Only scans submitted through Enter are logged
            ' this way.
            Dim w As IO.StreamWriter =
       My.Computer.FileSystem.OpenTextFileWriter("C:\log_sw\ErroresCert.txt", True)
            w.WriteLine("Tarea " + TxtTaskId.Text + " " + ex.Message + " SKU " + TskSkuId + vbCrLf)
            w.Close()
            System.Diagnostics.Process.Start("notepad.exe", """C:\log_sw\ErroresCert.txt""")
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing on an empty grid. For example, 40 selected and 10 validated give 25%. When the
    ''' selected sum is 0, numPorcentaje keeps its previous value, which Initialize resets to 0.
    ''' </summary>
    Private Sub InitProgressBarr()
        If Me.CCLDatagridControl1.CCLDatos.Datos.Count > 0 Then
            numTotalTplQtySelected = Me.CCLDatagridControl1.CCLDatos.Datos.Compute("sum(TPL_QTY_SELECTED)", "")
            numTotalQtyValidated = Me.CCLDatagridControl1.CCLDatos.Datos.Compute("sum(TPL_QTY_VALIDATED)", "")
            If numTotalTplQtySelected > 0 Then
                numPorcentaje = (numTotalQtyValidated / numTotalTplQtySelected) * 100
            End If
            ' Over-validation can push the percentage past 100, so it is capped at the ProgressBar
            ' maximum.
            ProgressBar1.Value = IIf(numPorcentaje >= 100, 100, numPorcentaje)
            lblTotalCantidad.Text = numTotalQtyValidated & " / " & numTotalTplQtySelected
            ' The finish button is enabled for holders of the complete action, or for anyone once
            ' the sums are equal.
            btnFinalizarTarea.Enabled = Me.Resources.Contains(Me.PickingTaskCompleteAction) Or numTotalTplQtySelected = numTotalQtyValidated
        End If
    End Sub
    ''' <summary>
    ''' Sends one SKU and quantity to the service, adds the returned validated quantity to the
    ''' matching grid row, moves that row to the top, refreshes the progress and finishes the task
    ''' when the totals match. TxtSku and TxtCantidad are cleared whatever happens.
    ''' </summary>
    Private Sub ProcesarSku()
        Try
            Dim QtyValidate As Decimal = 0
            Dim Result As ProcessPickingLine

            If TxtSku.ReadOnly = False Then
                ' Runs first so an empty quantity becomes 1 and an expression such as "2*6"
                ' becomes a plain number before the Long conversion.
                SetIgual()
                If Not String.IsNullOrEmpty(TxtSku.Text) Then
                    TskSkuId = TxtSku.Text
                    QtyValidate = 0

                    Result = service.sp_process_picking_line3(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TaskTpkId, TxtSku.Text.Trim, CType(TxtCantidad.Text, Long), ctx.UserName)
                    QtyValidate = Result.qty_validated
                    ' This value is replaced by the grid sum when InitProgressBarr runs below, so
                    ' the finish check compares grid sums.
                    numTotalQtyValidated = Result.processqty_validated

                    ' The row is found by the SKU the service returns. If no row matches, Rows(0)
                    ' throws and the caller's Catch handles it.
                    Rows = Me.CCLDatagridControl1.CCLDatos.Datos.Select("MAI_SKU = '" & Result.Sku & "'")
                    Rows(0).Item("TPL_QTY_VALIDATED") += Result.qty_validated

                    ' Must run before the next line: it resets every row to 2 or 3, and then only
                    ' the scanned row is set to 1.
                    InitOrdenLectura()

                    Rows(0).Item("ORDEN_LECTURA") = 1
                    ' With the ascending ORDEN_LECTURA sort, position 0 is the row just scanned.
                    CCLDatagridControl1.BindingSource.Position = 0
                    InitProgressBarr()

                    ' When the last unit is validated, the task finishes without the confirmation
                    ' prompt.
                    If numTotalQtyValidated = numTotalTplQtySelected Then
                        FinalizarTarea(True)
                    End If
                Else
                    CCLUtilidades.ShowAlert("Es necesario ingresar un sku valido")
                End If
            End If
        Catch ex As Exception
            Throw ex
        Finally
            TxtSku.Text = ""
            TxtCantidad.Text = ""
        End Try
    End Sub

    Private Sub btnFinalizarTarea_Click(sender As Object, e As EventArgs) Handles btnFinalizarTarea.Click
        Try
            FinalizarTarea(False)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Acts only while the finish button is enabled, so F5 follows the same rule as the button. The
    ''' automatic path from a scan shows a notice, and the manual path asks for confirmation. Either
    ''' way, the form is reset through Initialize.
    ''' </summary>
    Private Sub FinalizarTarea(ProcesandoSku As Boolean)
        Try
            If btnFinalizarTarea.Enabled = True Then
                If ProcesandoSku = True Then
                    CCLUtilidades.ShowAlert("Tarea Finalizada")
                    Initialize()
                Else
                    If CCLUtilidades.Confirmacion("Esta seguro que desea finalizar la tarea", MessageBoxDefaultButton.Button1) = True Then
                        Initialize()
                    End If
                End If
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub SetIgual()
        Try

            ' An empty quantity counts as one unit, so a bare scan validates a single item.
            If TxtCantidad.Text = String.Empty Then
                TxtCantidad.Text = 1
            End If
            ' DataTable.Compute evaluates the keypad text as an arithmetic expression, for example
            ' "2*6+1" gives 13. A trailing operator such as "5+" makes Compute throw, and the
            ' Catch below passes it to the caller.
            Dim results As Double = New DataTable().Compute(TxtCantidad.Text, 0)
            ' The evaluated number goes back into the box as text, ready for CType in ProcesarSku.
            TxtCantidad.Text = results

            ' Focus returns to TxtSku so the next scanner input lands there.
            Me.TxtSku.Focus()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnIGUAL_Click(sender As Object, e As EventArgs) Handles btnIGUAL.Click
        Try
            SetIgual()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all ten digit buttons and appends the clicked button's caption to the
    ''' quantity.
    ''' </summary>
    Private Sub btn1_Click(sender As Object, e As EventArgs) Handles btn9.Click, btn8.Click, btn7.Click, btn6.Click, btn5.Click, btn4.Click, btn3.Click, btn2.Click, btn1.Click, btn0.Click
        Try
            Me.TxtCantidad.Text &= DirectCast(sender, Control).Text
            Me.TxtSku.Focus()

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try

    End Sub

    Private Sub btnCE_Click(sender As Object, e As EventArgs) Handles btnCE.Click
        ' Clears the keypad expression.
        Me.TxtCantidad.Text = String.Empty
    End Sub

    Private Sub btnMAS_Click(sender As Object, e As EventArgs) Handles btnMAS.Click
        Try
            If TxtCantidad.Text.Length > 0 Then
                ' The operator is added only after some text and never twice in a row, so the
                ' expression cannot start with "+" or repeat it.
                If Not TxtCantidad.Text.Chars((TxtCantidad.Text.Length - 1)) = "+" Then
                    TxtCantidad.Text &= "+"
                End If
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same action as Enter in TxtSku, but errors here are shown without writing the log file.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Try
            ProcesarSku()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the task label lets the operator enter a different task.
    ''' </summary>
    Private Sub lblTskId_Click(sender As Object, e As EventArgs) Handles lblTskId.Click
        Try
            InitializeTask()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub InitializeTask()
        Try
            Me.TxtTaskId.BringToFront()
            Me.TxtTaskId.Text = ""
            Me.Initialize()
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Enter in the quantity box evaluates the keypad expression without submitting the SKU.
    ''' </summary>
    Private Sub TxtCantidad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCantidad.KeyPress
        Try
            If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
                SetIgual()
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub btnMenos_Click(sender As Object, e As EventArgs) Handles btnMenos.Click
        Try
            If TxtCantidad.Text.Length > 0 Then
                ' Same guard as btnMAS_Click, for "-".
                If Not TxtCantidad.Text.Chars((TxtCantidad.Text.Length - 1)) = "-" Then
                    TxtCantidad.Text &= "-"
                End If
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try

    End Sub

    Private Sub btnMult_Click(sender As Object, e As EventArgs) Handles btnMult.Click
        Try
            If TxtCantidad.Text.Length > 0 Then
                ' Same guard as btnMAS_Click, for "*".
                If Not TxtCantidad.Text.Chars((TxtCantidad.Text.Length - 1)) = "*" Then
                    TxtCantidad.Text &= "*"
                End If
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' For each grid row whose TPL_ID row in VOB_PICKING_TASKLINES_VO1 has a different validated
    ''' quantity, it appends "TPL_ID;difference," when the grid value is above 0. For example,
    ''' TPL_ID 7 at grid 5 and stored 3 adds "7;2". It then copies the grid value into the stored
    ''' row, so the next pass sees no difference.
    ''' </summary>
    Private Sub SendQtyvalidated()
        Try
            Dim ValidatedCount As String = String.Empty

            For i As Integer = 0 To Me.CCLDatagridControl1.CCLDatos.Datos.Rows.Count - 1 Step 1
                Rows = dsPicking.VOB_PICKING_TASKLINES_VO1.Select("TPL_ID = " & Me.CCLDatagridControl1.CCLDatos.Datos.Rows(i).Item("TPL_ID") & " and TPL_QTY_VALIDATED <> " & Me.CCLDatagridControl1.CCLDatos.Datos.Rows(i).Item("TPL_QTY_VALIDATED") & "")

                If Rows.Length > 0 Then
                    If Me.CCLDatagridControl1.CCLDatos.Datos.Rows(i).Item("TPL_QTY_VALIDATED") > 0 Then
                        ValidatedCount &= Me.CCLDatagridControl1.CCLDatos.Datos.Rows(i).Item("TPL_ID").ToString & ";" & (Me.CCLDatagridControl1.CCLDatos.Datos.Rows(i).Item("TPL_QTY_VALIDATED") - Rows(0).Item("TPL_QTY_VALIDATED")).ToString
                        ValidatedCount &= ","
                    End If
                    Rows(0).Item("TPL_QTY_VALIDATED") = Me.CCLDatagridControl1.CCLDatos.Datos.Rows(i).Item("TPL_QTY_VALIDATED")
                End If

            Next

            If Not String.IsNullOrEmpty(ValidatedCount) Then
                ' Removes the trailing comma left by the last appended entry.
                If ValidatedCount.Chars((ValidatedCount.Length - 1)) = "," Then
                    ValidatedCount = ValidatedCount.Substring(0, ValidatedCount.Length - 1)
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            If Not boolSendQtyValidated Then
                boolSendQtyValidated = True
                SendQtyvalidated()
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            ' Cleared in Finally so a failed pass does not block later ticks.
            boolSendQtyValidated = False
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLClickBotones(NombreBoton As String, Row As DataRow, CurrentCell As DataGridViewCell, DatosSeleccionados As DataTable) Handles CCLDatagridControl1.CCLClickBotones
        Try
            Select Case NombreBoton

                ' After confirmation, the service deletes the validations for TaskTpkId and
                ' LoadDatos reloads the task. The reload reads TxtTaskId.Text, so it relies on
                ' that box still holding the task id.
                Case "Reestablecer"
                    If CCLUtilidades.Confirmacion("Esta seguro que desea reestablecer la tarea seleccionada", MessageBoxDefaultButton.Button1) = True Then
                        service.sp_delete_picking_validate(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TaskTpkId, ctx.UserName)
                        LoadDatos(True)
                    End If
            End Select
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

End Class
