' Drives a picking-audit screen. The operator types a process number and picks a quantity function
' from a combo. The process's tasks then appear as checkable list items, and the lines of the
' checked tasks fill the grid. Scanning a SKU, with an optional quantity expression from the
' on-screen keypad, posts the audit to IServiceOutbound, and the returned totals update the
' matching row, the reading order and the progress label. Control runs from TxtProcessId's Enter
' through LoadFunctionQty, LoadTasks and LoadDatos, while boolLoading and boolFunctionQtySelection
' suppress combo and list events as controls are filled. The checked task ids kept in p_tpk_ids
' are shared by the grid load and every scan, and Initialize returns the form to its empty state.
Imports System.Drawing.Printing
Imports System.Resources
Imports TorreVo
Imports DataGridViewPercentageColumn
Imports FensaLia


Public Class PickingTaskReaderValidatingCasesForm
    Implements CCLIDatagridControl

    ''' <summary>
    ''' Session context supplying owner, depot and user name to every service call.
    ''' </summary>
    Private ctx As SecurityContext
    Private service As IServiceOutbound
    Private TplQty As Long = 0
    Private TaskTpkId As Long = 0
    Private TaskLocationId As Long = 0
    Private TaskLocationType As String = String.Empty
    Private TaskProgress As Long = 0
    ''' <summary>
    ''' Action names the user may perform, filled by InitializeSecurityForm; set to an empty list on
    ''' failure so every later Contains check is False.
    ''' </summary>
    Private Resources As List(Of String)
    ''' <summary>
    ''' Resource name that unlocks btnFinalizarTarea; tested against Resources wherever the button
    ''' is re-enabled.
    ''' </summary>
    Private PickingTaskCompleteAction As String = "PickingTaskValidatingCompleteAction"
    ''' <summary>
    ''' Read by ValidatedPickingClosing and SendQtyvalidated; Timer1_Tick skips its work while this
    ''' is Nothing.
    ''' </summary>
    Private dsPicking As OutboundPickingDataSet = Nothing
    Private RowsPickingTasksVo1() As OutboundPickingDataSet.VOB_PICKING_TASKS_VO1Row
    Private RowsPickingLinesItemsVo1() As OutboundPickingDataSet.VOB_PICKINGLINE_ITEMS_VO1Row
    ''' <summary>
    ''' Scratch array reused by ValidatedPickingClosing, ProcesarSku and SendQtyvalidated to hold
    ''' DataTable.Select results.
    ''' </summary>
    Private Rows() As DataRow
    ''' <summary>
    ''' Running totals used by InitProgressBarr; assigning Nothing to a Decimal gives 0.
    ''' </summary>
    Private numTotalQtyValidated As Decimal = Nothing
    Private numTotalQtyValidatedPck As Decimal = Nothing
    Private numTotalTplQtyCollected As Decimal = Nothing
    Private numTotalTplQtyCollectedPck As Decimal = Nothing
    Private numTotalTplQty As Decimal = Nothing
    Private numTotalTplQtyPck As Decimal = Nothing
    Private numTotalProcessQtyCollected As Decimal = Nothing
    Private numTotalProcessQtyCollectedPck As Decimal = Nothing
    Private numTotalProcessQtyValidated As Decimal = Nothing
    Private numTotalProcessQtyValidatedPck As Decimal = Nothing
    ''' <summary>
    ''' Last percentage shown; it keeps its value between calls while the validated total is zero.
    ''' </summary>
    Private numPorcentaje As Decimal = Nothing
    ''' <summary>
    ''' Re-entry guard so SendQtyvalidated never runs from two overlapping timer ticks.
    ''' </summary>
    Private boolSendQtyValidated As Boolean = False
    ''' <summary>
    ''' Starts True so combo events raised before the first LoadFunctionQty finishes do not load
    ''' tasks.
    ''' </summary>
    Dim boolLoading As Boolean = True
    Private dtTasks As DataTable
    Private dtTaskLines As DataTable
    Dim bsFunctionQty As New BindingSource()
    ''' <summary>
    ''' Comma-separated TPK_ID values of the checked tasks, rebuilt by LoadDatos and sent with each
    ''' scan in ProcesarSku.
    ''' </summary>
    Private p_tpk_ids As String = String.Empty
    ''' <summary>
    ''' True while code changes many item checks at once, so lvtasks_ItemChecked does not reload the
    ''' grid for each item.
    ''' </summary>
    Private boolFunctionQtySelection As Boolean

    ''' <summary>
    ''' Stores the context, creates the service client and sets the localized title; security,
    ''' columns and reset happen later in the Load handler.
    ''' </summary>
    Public Sub New(ByRef ctx As SecurityContext)
        InitializeComponent()
        WindowState = FormWindowState.Maximized
        Me.ctx = ctx
        service = New ServiceOutbound
        SetResources()
    End Sub

    Private Sub SetResources()
        Using ResxSet As New ResXResourceSet(My.Resources.langFile)
            LblTitle.Text = ResxSet.GetString("PickingTaskReaderValidatingFormTitleLbl")
        End Using
    End Sub

    ''' <summary>
    ''' F4 goes back to the process-number prompt and F5 asks to finish the task; errors are shown
    ''' rather than rethrown.
    ''' </summary>
    Private Sub PickingTaskReaderForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.F4 Then
                InitializeTask()
            End If
            If e.KeyCode = Keys.F5 Then
                FinalizarTarea(False)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fetches the user's allowed actions; the finish button is enabled only when the complete
    ''' action is among them.
    ''' </summary>
    Public Sub InitializeSecurityForm()
        Try
            Resources = service.TscResourcesByUserList(ctx.UserName.ToString)
            btnFinalizarTarea.Enabled = Resources.Contains(PickingTaskCompleteAction)
        Catch ex As Exception
            Resources = New List(Of String)
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Key releases on the form return focus to TxtSku, so scanner input lands there, except while
    ''' the process number is being typed.
    ''' </summary>
    Private Sub PickingTaskReaderValidatingCasesForm_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        If Not TxtProcessId.Focused Then
            TxtSku.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Order matters: Resources must be filled before anything tests it, and the custom toolbar
    ''' button must exist before Initialize hides it and clears the grid.
    ''' </summary>
    Private Sub PickingTaskReaderForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
    ''' Lists the tasks of the entered process for the selected quantity function, all checked, then
    ''' loads their lines. Does nothing when the combo has no selection.
    ''' </summary>
    Private Sub LoadTasks()
        Try
            Dim intReg As Int64 = 0
            Dim intPag As Int64 = 0
            Dim intPagAct As Int64 = 0
            lvtasks.Items.Clear()
            If Not cmbFunctionQty.SelectedIndex < 0 Then
                dtTasks = service.sp_qry_process_tasks_vo1(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtProcessId.Text, cmbFunctionQty.SelectedValue, intReg, "", intPag, intPagAct)
                ' Guard raised while items are added already checked, so each check does not call
                ' LoadDatos; one LoadDatos call follows instead.
                boolFunctionQtySelection = True
                For i = 0 To dtTasks.Rows.Count - 1
                    ' Column 0 holds only the check box; the task name goes in the first subitem
                    ' and TPK_ID in the Tag, which LoadDatos reads back.
                    lvtasks.Items.Add("").SubItems.Add(dtTasks.Rows(i)("TSK_NAME"))
                    lvtasks.Items(i).Tag = dtTasks.Rows(i)("TPK_ID")
                    lvtasks.Items(i).Checked = True
                Next
                boolFunctionQtySelection = False
                LoadDatos(True)

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Returns True as soon as any grid line's audited units differ from its row in dsPicking, and
    ''' False when all match or the grid is empty.
    ''' </summary>
    Private Function ValidatedPickingClosing() As Boolean
        Try
            ValidatedPickingClosing = False
            For j = 0 To CCLDatagridControl1.CCLDatos.Datos.Rows.Count - 1
                Rows = dsPicking.VOB_PICKING_TASKLINES_VO1.Select("TPL_ID = " & CCLDatagridControl1.CCLDatos.Datos(j).Item("TPL_ID") & "")
                For i = 0 To Rows.Length - 1
                    If Rows(i)("TPL_QTY_VALIDATED") <> CCLDatagridControl1.CCLDatos.Datos(j).Item("TPL_QTY_VALIDATED") Then
                        Return (True)
                    End If
                Next
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Resets the screen to wait for a process number, clearing totals, grid, task list, progress
    ''' and inputs. The SKU and quantity boxes become read-only, so ProcesarSku ignores scans until
    ''' LoadDatos unlocks them.
    ''' </summary>
    Private Sub Initialize()
        Try
            numTotalTplQtyCollected = Nothing
            numTotalQtyValidated = Nothing
            numPorcentaje = Nothing
            CCLDatagridControl1.CCLToolBarr.Items("Reestablecer").Visible = False
            pnlTeclado.Enabled = False
            ' The grid is hidden and its layout suspended while data is cleared; the Finally block
            ' always shows it again and resumes layout, even if a step throws.
            CCLDatagridControl1.SuspendLayout()
            CCLDatagridControl1.CCLDataGridView.Visible = False
            Application.DoEvents()
            CCLDatagridControl1.CCLDatos.Datos.Clear()
            lvtasks.Items.Clear()
            btnFinalizarTarea.Enabled = False
            lblTotalCantidad.Text = TplQty
            ProgressBar1.Minimum = 0
            ProgressBar1.Maximum = 100
            ProgressBar1.Value = 0
            TxtSku.Text = ""
            TxtCantidad.Text = ""
            TxtProcessId.Text = ""
            TxtSku.ReadOnly = True
            TxtCantidad.ReadOnly = True
            TxtProcessId.BringToFront()
            TxtProcessId.Focus()
        Finally
            CCLDatagridControl1.CCLDataGridView.Visible = True
            CCLDatagridControl1.ResumeLayout()
            Application.DoEvents()
        End Try
    End Sub
    ''' <summary>
    ''' Sets the reading order from progress: 2 when audited units still differ from picked units, 3
    ''' when they match. Sorting ascending then puts pending lines above finished ones; for example,
    ''' picked 10 and audited 4 gives 2, while picked 10 and audited 10 gives 3.
    ''' </summary>
    Private Sub InitOrdenLectura()
        Try
            For j = 0 To CCLDatagridControl1.CCLDatos.Datos.Rows.Count - 1
                If CCLDatagridControl1.CCLDatos.Datos(j).Item("TPL_QTY_SELECTED") <> CCLDatagridControl1.CCLDatos.Datos(j).Item("TPL_QTY_VALIDATED") Then
                    CCLDatagridControl1.CCLDatos.Datos(j).Item("ORDEN_LECTURA") = 2
                End If
                If CCLDatagridControl1.CCLDatos.Datos(j).Item("TPL_QTY_SELECTED") = CCLDatagridControl1.CCLDatos.Datos(j).Item("TPL_QTY_VALIDATED") Then
                    CCLDatagridControl1.CCLDatos.Datos(j).Item("ORDEN_LECTURA") = 3
                End If

            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Enter with a numeric process number loads its quantity functions; blank input is ignored and
    ''' non-numeric text raises an alert.
    ''' </summary>
    Private Sub TxtTaskId_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtProcessId.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                If Not String.IsNullOrEmpty(TxtProcessId.Text) Then
                    If IsNumeric(TxtProcessId.Text) Then
                        LoadFunctionQty()
                    Else
                        CCLUtilidades.ShowAlert("La tarea ingresada no es valida")
                    End If
                End If
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the "Reestablecer" toolbar button and keeps it hidden.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados
        Try
            CCLDatagridControl1.AgregarBoton("Reestablecer", "Reestablecer", My.Resources.Resources.importfromfile, True)
            CCLDatagridControl1.CCLToolBarr.Items("Reestablecer").Visible = False
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Defines the grid columns in display order. The first five use their field names as captions
    ''' and the rest carry user-facing headers; LoadDatos also copies these names for its empty
    ''' table.
    ''' </summary>
    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        Try
            CCLDatagridControl1.PaginacionPorDefecto(TorreVo.CCLDatagridControl.TipoPaginacion.Predeterminado)
            Using ResxSet As New ResXResourceSet(My.Resources.langFile)
                CCLDatagridControl1.AgregarColumnas("TPK_ID", "TPK_ID", True, GetType(Long),
                                      TorreVo.Controls.TipoCampoDataGridView.Texto, True, False, True, TorreVo.Controls.TipoOrden.Ascendente,
                                     False, True, 100, TorreVo.Controls.TipoDeLetra.Regular,
                                      0, False, False, "A", "I", "",
                                      False, TorreVo.Controls.CCLBoolean.NA, "",
                                      False, False)


                CCLDatagridControl1.AgregarColumnas("MAI_SKU2", "MAI_SKU2", True, GetType(String),
                                     TorreVo.Controls.TipoCampoDataGridView.Texto, True, False, True, TorreVo.Controls.TipoOrden.Ascendente,
                                    False, True, 100, TorreVo.Controls.TipoDeLetra.Regular,
                                     0, False, False, "A", "I", "",
                                     False, TorreVo.Controls.CCLBoolean.NA, "",
                                     False, False)

                ' Declared with a descending order, but the background-load handler re-sorts the
                ' binding source by this column ascending after each load.
                CCLDatagridControl1.AgregarColumnas("ORDEN_LECTURA", "ORDEN_LECTURA", True, GetType(Long),
                                      TorreVo.Controls.TipoCampoDataGridView.Texto, True, False, True, TorreVo.Controls.TipoOrden.Descendente,
                                     False, True, 100, TorreVo.Controls.TipoDeLetra.Regular,
                                      0, False, False, "A", "I", "",
                                      False, TorreVo.Controls.CCLBoolean.NA, "",
                                      False, False)

                CCLDatagridControl1.AgregarColumnas("TPL_QTY", "TPL_QTY", True, GetType(Decimal),
                                      TorreVo.Controls.TipoCampoDataGridView.Texto, True, False, True, TorreVo.Controls.TipoOrden.Ascendente,
                                     False, False, 110, TorreVo.Controls.TipoDeLetra.Regular,
                                      0, False, False, "A", "I", "",
                                      False, TorreVo.Controls.CCLBoolean.NA, "",
                                      False, False)

                CCLDatagridControl1.AgregarColumnas("TPL_QTYCS", "TPL_QTYCS", True, GetType(Decimal),
                                      TorreVo.Controls.TipoCampoDataGridView.Texto, True, False, True, TorreVo.Controls.TipoOrden.Ascendente,
                                     False, False, 110, TorreVo.Controls.TipoDeLetra.Regular,
                                      0, False, False, "A", "I", "",
                                      False, TorreVo.Controls.CCLBoolean.NA, "",
                                      False, False)

                CCLDatagridControl1.AgregarColumnas("MAI_SKU", "Sku",
                                      True, GetType(String),
                                      TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                     False, False, 140, TorreVo.Controls.TipoDeLetra.Regular,
                                      0, False, False, "A", "I", "",
                                      False, TorreVo.Controls.CCLBoolean.NA, "",
                                      False, False)
                CCLDatagridControl1.AgregarColumnas("MAI_DESCRIPTION", "Descripción",
                                     True, GetType(String),
                                     TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                    False, False, 210, TorreVo.Controls.TipoDeLetra.Regular,
                                     0, False, False, "A", "I", "",
                                     False, TorreVo.Controls.CCLBoolean.NA, "",
                                     False, False)
                CCLDatagridControl1.AgregarColumnas("TPL_QTY_SELECTED", "Und.Picking",
                                      True, GetType(Decimal),
                                      TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                     False, False, 110, TorreVo.Controls.TipoDeLetra.Regular,
                                      0, False, False, "A", "I", "",
                                      False, TorreVo.Controls.CCLBoolean.NA, "",
                                      False, False)

                CCLDatagridControl1.AgregarColumnas("TPL_QTYCS_SELECTED", "Caj.Picking",
                                      True, GetType(Decimal),
                                      TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                     False, False, 110, TorreVo.Controls.TipoDeLetra.Regular,
                                      0, False, False, "A", "I", "",
                                      False, TorreVo.Controls.CCLBoolean.NA, "",
                                      False, False)

                CCLDatagridControl1.AgregarColumnas("TPL_QTY_VALIDATED", "Und.Auditoria",
                                      True, GetType(Decimal),
                                      TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                     False, False, 110, TorreVo.Controls.TipoDeLetra.Regular,
                                      0, False, False, "A", "I", "",
                                      False, TorreVo.Controls.CCLBoolean.NA, "",
                                      False, False)

                CCLDatagridControl1.AgregarColumnas("TPL_QTYCS_VALIDATED", "Caj.Auditoria",
                                      True, GetType(Decimal),
                                      TorreVo.Controls.TipoCampoDataGridView.Texto, True, True, True, TorreVo.Controls.TipoOrden.Ascendente,
                                     False, False, 110, TorreVo.Controls.TipoDeLetra.Regular,
                                      0, False, False, "A", "I", "",
                                      False, TorreVo.Controls.CCLBoolean.NA, "",
                                      False, False)
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fills the quantity-function combo for the typed process, highest RQF_ID first, and selects
    ''' the first entry. boolLoading stays True while binding so the combo's change handler does not
    ''' load; the Finally block clears it and calls LoadTasks once, even when no rows came back.
    ''' </summary>
    Private Sub LoadFunctionQty()
        Try
            boolLoading = True
            If IsNumeric(TxtProcessId.Text) Then
                'Function quantities
                Dim dtFunctionQty As New DataTable("Datos")
                dtFunctionQty = service.sp_process_rqf_vo1(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtProcessId.Text)

                If dtFunctionQty.Rows.Count > 0 Then
                    bsFunctionQty.DataSource = dtFunctionQty
                    bsFunctionQty.Sort = "RQF_ID DESC"
                    cmbFunctionQty.DataSource = bsFunctionQty
                    cmbFunctionQty.DisplayMember = "RQF_NAME"
                    cmbFunctionQty.ValueMember = "RQF_ID"
                    ' Raises SelectedIndexChanged, which the boolLoading guard ignores.
                    cmbFunctionQty.SelectedIndex = 0

                Else
                    CCLUtilidades.ShowAlert("No existe información para el proceso ingresado")

                End If

            End If
        Catch ex As Exception
            Throw
        Finally
            boolLoading = False
            ' Runs after errors as well; LoadTasks does nothing when the combo has no selection.
            LoadTasks()
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds p_tpk_ids from the checked tasks and binds their lines to the grid. The Initialize
    ''' argument is not read, so every caller gets the same behaviour. With nothing checked, an
    ''' empty table is bound and the keypad, finish button and SKU box stay locked.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try
            Dim intReg As Integer = 0
            Dim intPag As Integer = 0
            Dim intPagAct As Integer = 0
            Dim intFin As Integer
            Dim intIni As Integer
            p_tpk_ids = String.Empty
            intFin = lvtasks.CheckedItems.Count - 1
            intIni = 0
            intPagAct = Integer.MaxValue
            ' Example: checked tags 101 and 205 give "101,205"; no comma is added after the last
            ' item.
            For i = 0 To lvtasks.CheckedItems.Count - 1
                p_tpk_ids += lvtasks.CheckedItems(i).Tag.ToString
                If i <> intFin Then
                    p_tpk_ids += ","
                End If
            Next
            TxtCantidad.Text = String.Empty
            lblTskId.Text = TxtProcessId.Text
            btnFinalizarTarea.Enabled = False
            pnlTeclado.Enabled = False
            TxtSku.ReadOnly = True
            Dim dt As New DataTable
            ' Empty table with one column per grid column name, used to clear the grid when no
            ' task is checked.
            For j = 0 To CCLDatagridControl1.CCLDataGridView.Columns.Count - 1
                dt.Columns.Add(CCLDatagridControl1.CCLDataGridView.Columns(j).Name, CCLDatagridControl1.CCLDataGridView.Columns(j).CellType)
            Next
            If Not String.IsNullOrEmpty(p_tpk_ids) Then
                ' Requests lines with intIni 0 and intPagAct Integer.MaxValue as paging arguments,
                ' then passes the returned row count to the grid as the record total.
                dtTaskLines = service.sp_qry_process_tasklines_vo1(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, p_tpk_ids, intReg, "", intIni, intPagAct)
                intReg = dtTaskLines.Rows.Count
                CCLDatagridControl1.DataSource(dtTaskLines, intReg)
                pnlTeclado.Enabled = True
                ' At this point finishing still requires the complete action; InitProgressBarr may
                ' later enable it when picked and audited totals match.
                btnFinalizarTarea.Enabled = Resources.Contains(PickingTaskCompleteAction)
                TxtSku.ReadOnly = False
                TxtSku.Focus()
                lblTskId.BringToFront()
            Else
                CCLDatagridControl1.DataSource(dt, intReg)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Interface member with no combo-box columns to fill.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' After the grid finishes loading, this sets the reading order, recomputes totals from the
    ''' rows and sorts pending lines first. Any error in this step is swallowed.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLBackgroundWorkerRunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles CCLDatagridControl1.CCLBackgroundWorkerRunWorkerCompleted
        Try
            InitOrdenLectura()
            InitProgressBarr(Nothing)
            CCLDatagridControl1.BindingSource.Sort = "ORDEN_LECTURA asc"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TxtSku_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSku.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                ProcesarSku()
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes totals and the progress display. With Nothing, every sum comes from the grid
    ''' rows; with a scan result, the service's process totals are used, but numTotalTplQty keeps
    ''' the value from the last grid sum. An empty grid clears the label and the bar.
    ''' </summary>
    Private Sub InitProgressBarr(oProcessPickingLine As ProcessPickingLine)
        If CCLDatagridControl1.CCLDatos.Datos.Count > 0 Then
            If oProcessPickingLine Is Nothing Then
                numTotalProcessQtyCollected = CCLDatagridControl1.CCLDatos.Datos.Compute("sum(TPL_QTY_SELECTED)", "")
                numTotalProcessQtyValidated = CCLDatagridControl1.CCLDatos.Datos.Compute("sum(TPL_QTY_VALIDATED)", "")
                numTotalProcessQtyCollectedPck = CCLDatagridControl1.CCLDatos.Datos.Compute("sum(TPL_QTYCS_SELECTED)", "")
                numTotalProcessQtyValidatedPck = CCLDatagridControl1.CCLDatos.Datos.Compute("sum(TPL_QTYCS_VALIDATED)", "")

                numTotalTplQty = CCLDatagridControl1.CCLDatos.Datos.Compute("sum(TPL_QTY)", "")
                numTotalTplQtyPck = CCLDatagridControl1.CCLDatos.Datos.Compute("sum(TPL_QTYCS)", "")
                numTotalTplQtyCollected = numTotalProcessQtyCollected
                numTotalQtyValidated = numTotalProcessQtyValidated
            Else
                numTotalTplQtyCollected = oProcessPickingLine.processqty_collected
                numTotalTplQtyCollectedPck = oProcessPickingLine.qty_collected_pck
                numTotalQtyValidated = oProcessPickingLine.processqty_validated
                numTotalQtyValidatedPck = oProcessPickingLine.qty_validaded_pck
                numTotalProcessQtyCollected = oProcessPickingLine.processqty_collected
                numTotalProcessQtyCollectedPck = oProcessPickingLine.processqty_collected_pck
                numTotalProcessQtyValidated = oProcessPickingLine.processqty_validated
                numTotalProcessQtyValidatedPck = oProcessPickingLine.processqty_validaded_pck

            End If
            ' The percentage is validated units over required units, so 30 of 120 gives 25. When
            ' nothing is validated, the previous numPorcentaje is kept, and Initialize resets it
            ' to 0.
            If numTotalProcessQtyValidated > 0 Then
                numPorcentaje = (numTotalProcessQtyValidated / numTotalTplQty) * 100
            End If
            ' Capped at 100 because the bar's maximum is 100.
            ProgressBar1.Value = IIf(numPorcentaje >= 100, 100, numPorcentaje)
            ' Shows validated, picked and required counts for units, then the same three counts
            ' for cases.
            lblTotalCantidad.Text = numTotalProcessQtyValidated & " / " & numTotalProcessQtyCollected & " / " & numTotalTplQty & " Unidades         " & numTotalProcessQtyValidatedPck & " / " & numTotalProcessQtyCollectedPck & " / " & numTotalTplQtyPck & " Cajas"
            ' Enabled when the user holds the complete action, or whenever picked and validated
            ' unit totals are equal, even without that action.
            btnFinalizarTarea.Enabled = Resources.Contains(PickingTaskCompleteAction) Or numTotalTplQtyCollected = numTotalQtyValidated
        Else
            lblTotalCantidad.Text = String.Empty
            ProgressBar1.Value = 0
        End If

    End Sub
    ''' <summary>
    ''' Handles one scan by evaluating the quantity and sending the SKU, the quantity and the
    ''' checked task ids to sp_audit_picking_tasks. The returned quantities are then applied to the
    ''' grid. Scans are ignored while TxtSku is read-only, and both input boxes are cleared
    ''' afterwards whatever happens.
    ''' </summary>
    Private Sub ProcesarSku()
        Try
            Dim DecQtyValidated As Decimal
            Dim oProcessPickingLine As ProcessPickingLine

            If Not TxtSku.ReadOnly Then
                ' Turns the keypad expression into a number, or 1 when empty, before CLng converts
                ' it.
                SetIgual()
                If Not String.IsNullOrEmpty(TxtSku.Text) Then
                    DecQtyValidated = Nothing

                    oProcessPickingLine = service.sp_audit_picking_tasks(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, p_tpk_ids, cmbFunctionQty.SelectedValue, TxtSku.Text.Trim, CLng(TxtCantidad.Text), ctx.UserName)
                    DecQtyValidated = oProcessPickingLine.qty_validated
                    numTotalQtyValidated = oProcessPickingLine.processqty_validated
                    ' The row is found by the SKU the service returns, not by the typed text.
                    Rows = CCLDatagridControl1.CCLDatos.Datos.Select("MAI_SKU = '" + oProcessPickingLine.Sku + "'")

                    ' Adds this scan's units and cases to the row's audited totals, so audited 4
                    ' plus a returned 3 gives 7.
                    Rows(0)("TPL_QTY_VALIDATED") += oProcessPickingLine.qty_validated
                    Rows(0)("TPL_QTYCS_VALIDATED") += oProcessPickingLine.qty_validaded_pck
                    ' Order is recomputed for all rows, then the scanned row is set to 1 so it
                    ' comes first under the ascending sort, and the cursor moves to the top.
                    InitOrdenLectura()
                    Rows(0).Item("ORDEN_LECTURA") = 1
                    CCLDatagridControl1.BindingSource.Position = 0

                    InitProgressBarr(oProcessPickingLine)
                    ' A "Y" flag from the service finishes the task without asking.
                    If oProcessPickingLine.Complete = "Y" Then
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
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Acts only while btnFinalizarTarea is enabled. After a completing scan it shows an alert and
    ''' resets; otherwise it asks for confirmation first. Finishing here only resets the screen
    ''' through Initialize, with no service call in this method.
    ''' </summary>
    Private Sub FinalizarTarea(ProcesandoSku As Boolean)
        Try
            If btnFinalizarTarea.Enabled Then
                If ProcesandoSku Then
                    CCLUtilidades.ShowAlert("Tarea Finalizada")
                    Initialize()
                Else
                    If CCLUtilidades.Confirmacion("Esta seguro que desea finalizar la tarea", MessageBoxDefaultButton.Button1) Then
                        Initialize()
                    End If
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Evaluates TxtCantidad as an arithmetic expression through DataTable.Compute and writes the
    ''' result back, with empty input becoming 1. For example, "2+3*4" becomes 14. Errors are shown
    ''' and swallowed, which leaves the text as typed.
    ''' </summary>
    Private Sub SetIgual()
        Try
            If TxtCantidad.Text = String.Empty Then
                TxtCantidad.Text = 1
            End If
            Dim dt As New DataTable
            Dim calc As Double = dt.Compute(TxtCantidad.Text, 0)
            TxtCantidad.Text = calc
            TxtSku.Focus()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    Private Sub btnIGUAL_Click(sender As Object, e As EventArgs) Handles btnIGUAL.Click
        Try
            SetIgual()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared handler for all ten digit buttons: the button's caption is appended and focus goes
    ''' back to TxtSku so scanning can continue.
    ''' </summary>
    Private Sub btn1_Click(sender As Object, e As EventArgs) Handles btn9.Click, btn8.Click, btn7.Click, btn6.Click, btn5.Click, btn4.Click, btn3.Click, btn2.Click, btn1.Click, btn0.Click
        Try
            TxtCantidad.Text &= DirectCast(sender, Control).Text
            TxtSku.Focus()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub btnCE_Click(sender As Object, e As EventArgs) Handles btnCE.Click
        TxtCantidad.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Appends "+" only after some text and not directly after another "+", so "5" becomes "5+" and
    ''' a second press changes nothing.
    ''' </summary>
    Private Sub btnMAS_Click(sender As Object, e As EventArgs) Handles btnMAS.Click
        Try
            If TxtCantidad.Text.Length > 0 Then
                If TxtCantidad.Text(TxtCantidad.Text.Length - 1) <> "+"c Then
                    TxtCantidad.Text = TxtCantidad.Text & "+"
                End If
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the picture submits the current SKU, the same as pressing Enter.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Try
            ProcesarSku()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Clicking the task label returns to the process-number prompt.
    ''' </summary>
    Private Sub lblTskId_Click(sender As Object, e As EventArgs) Handles lblTskId.Click
        Try
            InitializeTask()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the process number and resets the whole form.
    ''' </summary>
    Private Sub InitializeTask()
        Try

            TxtProcessId.BringToFront()
            TxtProcessId.Text = ""
            Initialize()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Enter evaluates the current text.
    ''' </summary>
    Private Sub TxtCantidad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCantidad.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                SetIgual()
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same rule as the plus button, for "-".
    ''' </summary>
    Private Sub btnMenos_Click(sender As Object, e As EventArgs) Handles btnMenos.Click
        Try
            If TxtCantidad.Text.Length > 0 Then
                If TxtCantidad.Text(TxtCantidad.Text.Length - 1) <> "-"c Then
                    TxtCantidad.Text = TxtCantidad.Text & "-"
                End If
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same rule as the plus button, for "*".
    ''' </summary>
    Private Sub btnMult_Click(sender As Object, e As EventArgs) Handles btnMult.Click
        Try
            If TxtCantidad.Text.Length > 0 Then
                If TxtCantidad.Text(TxtCantidad.Text.Length - 1) <> "*"c Then
                    TxtCantidad.Text = TxtCantidad.Text & "*"
                End If
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub SendQtyvalidated()

        Try
            Dim strAux As String = String.Empty
            Dim qtyPickingBox As Decimal
            Dim aux As Integer = CCLDatagridControl1.CCLDatos.Datos.Rows.Count - 1
            For j = 0 To aux
                Rows = dsPicking.VOB_PICKING_TASKLINES_VO1.Select("TPL_ID = " & CCLDatagridControl1.CCLDatos.Datos(j).Item("TPL_ID") & " and TPL_QTY_VALIDATED <> " & CCLDatagridControl1.CCLDatos.Datos(j).Item("TPL_QTY_VALIDATED") & "")
                If Rows.Length > 0 Then
                    If CCLDatagridControl1.CCLDatos.Datos(j).Item("TPL_QTY_VALIDATED") > 0 Then
                        strAux += CCLDatagridControl1.CCLDatos.Datos(j).Item("TPL_ID").ToString & ";" & (CCLDatagridControl1.CCLDatos.Datos(j).Item("TPL_QTY_VALIDATED") - Rows(0).Item("TPL_QTY_VALIDATED")).ToString
                        strAux = strAux + ","
                    End If
                    Rows(0).Item("TPL_QTY_VALIDATED") = CCLDatagridControl1.CCLDatos.Datos(j).Item("TPL_QTY_VALIDATED")
                End If

            Next
            If Not String.IsNullOrEmpty(strAux) Then
                If strAux(strAux.Length - 1) = "," Then
                    strAux = strAux.Substring(0, strAux.Length - 1)

                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Runs SendQtyvalidated only when dsPicking is set and no earlier tick is still running;
    ''' Finally always clears the flag.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            If Not boolSendQtyValidated AndAlso dsPicking IsNot Nothing Then
                boolSendQtyValidated = True
                SendQtyvalidated()
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            boolSendQtyValidated = False
        End Try
    End Sub

    ''' <summary>
    ''' Restore asks for confirmation, calls sp_delete_picking_validate for TaskTpkId and reloads
    ''' the grid.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLClickBotones(NombreBoton As String, Row As DataRow, CurrentCell As DataGridViewCell, DatosSeleccionados As DataTable) Handles CCLDatagridControl1.CCLClickBotones
        Try
            Select Case NombreBoton
                Case "Reestablecer"
                    If CCLUtilidades.Confirmacion("Esta seguro que desea reestablecer la tarea seleccionada", MessageBoxDefaultButton.Button1) Then
                        service.sp_delete_picking_validate(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TaskTpkId, ctx.UserName)
                        LoadDatos(True)
                    End If
            End Select
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

#Region "Tasks Managment"

    ''' <summary>
    ''' Ignored while boolLoading is set; once loading is done, choosing another function reloads
    ''' the task list.
    ''' </summary>
    Private Sub cmbFunctionQty_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFunctionQty.SelectedIndexChanged
        Try
            If Not boolLoading Then
                LoadTasks()
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The header of column 0 is drawn as a check box whose state is the header Tag, shown checked
    ''' when the Tag is unset; other headers use default drawing.
    ''' </summary>
    Private Sub lvtasks_DrawColumnHeader(sender As Object, e As DrawListViewColumnHeaderEventArgs) Handles lvtasks.DrawColumnHeader
        Try
            If e.ColumnIndex = 0 Then
                e.DrawBackground()
                Dim isChecked As Boolean = True
                Try
                    isChecked = Convert.ToBoolean(True)
                    If (Not e.Header.Tag Is Nothing) Then
                        isChecked = Convert.ToBoolean(e.Header.Tag)
                    End If
                Catch ex As Exception
                End Try
                CheckBoxRenderer.DrawCheckBox(e.Graphics, New Point(e.Bounds.Left + 4, e.Bounds.Top + 4), IIf(isChecked, VisualStyles.CheckBoxState.CheckedNormal, VisualStyles.CheckBoxState.UncheckedNormal))
            Else
                e.DrawDefault = True
            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    Private Sub lvtasks_DrawItem(sender As Object, e As DrawListViewItemEventArgs) Handles lvtasks.DrawItem
        e.DrawDefault = True
    End Sub

    Private Sub lvtasks_DrawSubItem(sender As Object, e As DrawListViewSubItemEventArgs) Handles lvtasks.DrawSubItem
        e.DrawDefault = True
    End Sub

    ''' <summary>
    ''' Clicking the check-box header flips the stored state and applies it to every item. Both
    ''' guards are raised so per-item ItemChecked events do not reload, and the Finally block clears
    ''' them and reloads once, which also happens for clicks on other columns. With the Tag unset,
    ''' Convert.ToBoolean gives False, so the first click checks all items.
    ''' </summary>
    Private Sub lvtasks_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lvtasks.ColumnClick
        Try
            If e.Column = 0 Then
                Dim checked As Boolean = False
                Try
                    checked = Convert.ToBoolean(lvtasks.Columns(e.Column).Tag)
                Catch ex As Exception
                End Try
                boolFunctionQtySelection = True
                lvtasks.Columns(e.Column).Tag = Not checked
                boolLoading = True

                For Each item As ListViewItem In lvtasks.Items
                    item.Checked = Not checked
                Next

                ' Redraws so the header check box reflects the new Tag.
                lvtasks.Invalidate()
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            boolLoading = False
            boolFunctionQtySelection = False
            LoadDatos(True)
        End Try
    End Sub

    ''' <summary>
    ''' Same toggle as the header click, but boolLoading and boolFunctionQtySelection are not
    ''' raised, so each item change can reach lvtasks_ItemChecked.
    ''' </summary>
    Private Sub ActivateCheckbox()
        Dim check As Boolean = False
        Try
            check = Convert.ToBoolean(lvtasks.Columns(0).Tag)
        Catch ex As Exception
        End Try
        lvtasks.Columns(0).Tag = Not check
        For Each item As ListViewItem In lvtasks.Items
            item.Checked = Not check
        Next
        lvtasks.Invalidate()
    End Sub

    ''' <summary>
    ''' A single user check change reloads the grid; bulk changes raise a guard and reload once
    ''' themselves.
    ''' </summary>
    Private Sub lvtasks_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles lvtasks.ItemChecked
        Try
            If Not boolLoading And Not boolFunctionQtySelection Then
                LoadDatos(True)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub


#End Region
    ''' <summary>
    ''' The grid's own query request reloads the lines of the checked tasks.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            LoadDatos(False)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clicks on the panels, the grid and the task list return focus to TxtSku for the next scan.
    ''' </summary>
    Private Sub CCLDatagridControl1_Click(sender As Object, e As EventArgs) Handles PnlGroup.Click, pnlTeclado.Click, PnlFooter.Click, CCLDatagridControl1.Click, lvtasks.Click
        TxtSku.Focus()
    End Sub


End Class
