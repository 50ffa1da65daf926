' Runs a picking-task screen: the operator types a task number, sees its lines in a grid, scans
' SKUs with quantities built on an on-screen keypad, and closes the task. Load fetches the user's
' resource list, defines the grid columns and resets the screen through Initialize. A numeric task
' number plus Enter calls LoadDatos, which fetches the task, checks its state and stores the task
' id and destination location in fields. ProcesarSku and FinalizarTarea then send those stored
' values to the service. FinalizarTarea only acts while btnFinalizarTarea is enabled, so that
' button's state is the shared gate for closing a task.
Imports FensaLia
Imports TorreVo.CCLDatagridControl

Public Class PickingTaskReaderForm_Original_OnLine

    Implements TorreVo.CCLIDatagridControl

    Private ctx As SecurityContext
    Private service As IServiceOutbound
    ''' <summary>
    ''' Only shown as the total label's text in Initialize; nothing in this class assigns it after
    ''' this line.
    ''' </summary>
    Private TplQty As Long = 0
    Private oPickingTasks As List(Of VOB_PICKING_TASKS_VO1)
    ''' <summary>
    ''' TaskTpkId, TaskLocationId and TaskLocationType are set by LoadDatos from the first task row
    ''' and are read later by ProcesarSku and FinalizarTarea.
    ''' </summary>
    Private TaskTpkId As Long = 0
    Private TaskLocationId As Long = 0
    Private TaskLocationType As String = String.Empty
    Private TaskProgress As Long = 0
    ''' <summary>
    ''' Resource names for the current user; LoadDatos and InitializeSecurityForm check whether it
    ''' contains PickingTaskCompleteAction.
    ''' </summary>
    Private Resources As List(Of String)
    Private PickingTaskCompleteAction As String = "/"


    ''' <summary>
    ''' Keeps the caller's security context, whose owner, depot and user name go into every service
    ''' call, and creates the outbound service used by all data operations.
    ''' </summary>
    Public Sub New(ByRef ctx As SecurityContext)
        InitializeComponent()
        WindowState = FormWindowState.Maximized
        Me.ctx = ctx
        Me.service = New ServiceOutbound
        SetResources()
    End Sub

    Private Sub SetResources()

        Using rsxr As New System.Resources.ResXResourceSet(My.Resources.langFile)
        End Using

    End Sub
    ''' <summary>
    ''' F4 returns to task-number entry and F5 tries to close the task; both go through the same
    ''' methods as the label and button clicks.
    ''' </summary>
    Private Sub PickingTaskReaderForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.F4 Then
                InitializeTask()
            End If

            If e.KeyCode = Keys.F5 Then
                FinalizarTarea()
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Inicializa los combos del formulario
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InitializeSecurityForm()
        Try
            ' The finish button starts enabled only when the user's resources contain
            ' PickingTaskCompleteAction; Initialize, called after this in Load, disables it again
            ' until a task is loaded.
            Resources = service.TscResourcesByUserList(ctx.UserName.ToString)
            btnFinalizarTarea.Enabled = Resources.Contains(PickingTaskCompleteAction)
        Catch ex As Exception
            ' An empty list replaces Nothing so the later Contains calls in LoadDatos still work
            ' after a failed lookup.
            Resources = New List(Of String)
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Evento Load del Formulario. en esta parte se inicializan los combos del formulario llamando al metodo InitializeSecurityForm()
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PickingTaskReaderForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Order matters: Resources must be filled before LoadDatos reads it, and the columns
            ' must exist before any data is bound.
            InitializeSecurityForm()
            Call LoadColumnas()
            Initialize()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the screen to wait for a new task number. The grid is hidden while its rows are
    ''' cleared, and the Finally block shows it again even if a step fails. There is no Catch, so
    ''' errors reach the caller.
    ''' </summary>
    Private Sub Initialize()
        Try
            pnlTeclado.Enabled = False

            CCLDatagridControl1.SuspendLayout()
            CCLDatagridControl1.CCLDataGridView.Visible = False
            ' Lets the hidden grid repaint before its rows are cleared.
            Application.DoEvents()

            CCLDatagridControl1.CCLDatos.Datos.Clear()

            btnFinalizarTarea.Enabled = False

            pnlEstado.Visible = False
            lblEstado.Text = ""

            lblTotalCantidad.Text = CStr(TplQty)

            ProgressBar1.Minimum = 0
            ProgressBar1.Maximum = 100
            ProgressBar1.Value = 0

            TxtSku.Text = ""
            TxtCantidad.Text = ""
            TxtTaskId.Text = ""
            TxtSku.ReadOnly = True
            TxtCantidad.ReadOnly = True

            TxtTaskId.BringToFront()
            TxtTaskId.Focus()
        Finally
            CCLDatagridControl1.CCLDataGridView.Visible = True
            CCLDatagridControl1.ResumeLayout()
            Application.DoEvents()
        End Try
    End Sub
    ''' <summary>
    ''' Enter with an empty task number does nothing. IsNumeric also accepts text such as decimals,
    ''' and that text is passed on to the service as typed.
    ''' </summary>
    Private Sub TxtTaskId_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTaskId.KeyPress
        Try

            If CStr(e.KeyChar) = vbCr Then
                If Not String.IsNullOrEmpty(TxtTaskId.Text) Then
                    If IsNumeric(TxtTaskId.Text) Then
                        LoadDatos(True)
                        If oPickingTasks.Count > 0 Then
                        End If
                    Else
                        TorreVo.CCLUtilidades.ShowAlert("La tarea ingresada no es valida")
                    End If
                End If
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Required by CCLIDatagridControl; it adds no buttons.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados
        Try

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Sets paging to 50 rows and defines six grid columns, each with a data key and a caption such
    ''' as "Sku".
    ''' </summary>
    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas
        Try

            CCLDatagridControl1.PaginacionPorDefecto(TipoPaginacion.reten_50)

            Using rsxr As New System.Resources.ResXResourceSet(My.Resources.langFile)

                CCLDatagridControl1.AgregarColumnas("TPK_ID", "TPK_ID", True, GetType(System.Int64), TorreVo.Controls.TipoCampoDataGridView.TextBoxColumn, True, False, True, TorreVo.Controls.TipoOrden.hidden, , True, 100, TorreVo.Controls.TipoDeLetra.Numero0Decimales, , False)
                CCLDatagridControl1.AgregarColumnas("MAI_SKU2", "MAI_SKU2", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.TextBoxColumn, True, False, True, TorreVo.Controls.TipoOrden.hidden, , True, 100, TorreVo.Controls.TipoDeLetra.Numero0Decimales, , False)
                CCLDatagridControl1.AgregarColumnas("MAI_SKU", "Sku", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.TextBoxColumn, True, True, True, TorreVo.Controls.TipoOrden.hidden, , False, 150, TorreVo.Controls.TipoDeLetra.Numero0Decimales, , False)
                CCLDatagridControl1.AgregarColumnas("MAI_DESCRIPTION", "Descripción", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.TextBoxColumn, True, True, True, TorreVo.Controls.TipoOrden.hidden, , False, 430, TorreVo.Controls.TipoDeLetra.Numero0Decimales, , False)
                CCLDatagridControl1.AgregarColumnas("TPL_QTY", "Cantidad Requerida", True, GetType(System.Int64), TorreVo.Controls.TipoCampoDataGridView.TextBoxColumn, True, True, True, TorreVo.Controls.TipoOrden.hidden, , False, 180, TorreVo.Controls.TipoDeLetra.Numero0Decimales, , False)
                CCLDatagridControl1.AgregarColumnas("TPL_QTY_SELECTED", "Cantidad Registrada", True, GetType(System.Int64), TorreVo.Controls.TipoCampoDataGridView.TextBoxColumn, True, True, True, TorreVo.Controls.TipoOrden.hidden, , False, 180, TorreVo.Controls.TipoDeLetra.Numero0Decimales, , False)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fetches the task rows for the typed number and uses the first row as the task header. The
    ''' Initialize argument is not read. Errors are rethrown with Throw, which keeps the stack, and
    ''' the calling handler shows them.
    ''' </summary>
    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos
        Try
            pnlEstado.Visible = False
            lblEstado.Text = ""

            oPickingTasks = service.TobPickingTasksVo1GetListByTaskId(TxtTaskId.Text)
            If oPickingTasks.Count > 0 Then
                ' Only these five states load; any other state, or no rows at all, shows an error
                ' and clears the task number.
                If oPickingTasks(0).TSK_STATE = "PE" Or oPickingTasks(0).TSK_STATE = "AC" Or oPickingTasks(0).TSK_STATE = "WP" Or oPickingTasks(0).TSK_STATE = "PS" Or oPickingTasks(0).TSK_STATE = "CP" Then
                    lblEstado.Text = oPickingTasks(0).TST_DESCRIPTION
                    TaskTpkId = oPickingTasks(0).TPK_ID
                    TaskLocationId = oPickingTasks(0).TPK_LOCATIONDST_ID
                    TaskLocationType = oPickingTasks(0).TPK_LOCATIONDST_TYPE
                    TaskProgress = Convert.ToInt64(oPickingTasks(0).TPL_TASK_PROGRESS)

                    ' The progress value is treated as a fraction, e.g. 0.45 becomes 45. A result
                    ' outside 0 to 100 is outside the bar's range, so the ProgressBar throws.
                    ProgressBar1.Value = CType(oPickingTasks(0).TPL_TASK_PROGRESS * 100, Integer)

                    ' & binds looser than -, so the subtraction runs first: required 10 and
                    ' selected 4 show "6 / 10" (remaining over required).
                    lblTotalCantidad.Text = oPickingTasks(0).TPL_QTY - oPickingTasks(0).TPL_QTY_SELECTED & " / " & CStr(oPickingTasks(0).TPL_QTY)
                    ' The line list is requested twice, once as the rows and once for the count
                    ' passed as the second argument.
                    CCLDatagridControl1.DataSource(Of VOB_PICKING_TASKLINES_VO4)(service.GetListPickingTaskLinesVO4(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TaskTpkId), service.GetListPickingTaskLinesVO4(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TaskTpkId).Count)

                    pnlEstado.Visible = True

                    TxtCantidad.Text = String.Empty

                    lblTskId.Text = TxtTaskId.Text

                    btnFinalizarTarea.Enabled = False

                    ' Every state starts read-only; the block below opens the keypad and the SKU
                    ' box only when the task is not "CP".
                    pnlTeclado.Enabled = False
                    TxtSku.ReadOnly = True

                    If oPickingTasks(0).TSK_STATE <> "CP" Then
                        pnlTeclado.Enabled = True

                        ' Users with PickingTaskCompleteAction can always finish. Others can
                        ' finish only when the required and selected quantities match, e.g. 10 and
                        ' 10 enables the button, 10 and 4 does not.
                        btnFinalizarTarea.Enabled = If(Not Resources.Contains(PickingTaskCompleteAction), (oPickingTasks(0).TPL_QTY = oPickingTasks(0).TPL_QTY_SELECTED), True)
                        TxtSku.ReadOnly = False
                        TxtSku.Focus()
                    End If

                    ' The label and TxtTaskId overlap; bringing the label forward hides the input
                    ' until InitializeTask brings it back.
                    lblTskId.BringToFront()
                Else
                    TorreVo.CCLUtilidades.ShowError("La tarea ingresada no tiene un estado valido")
                    TxtTaskId.Text = ""
                End If
            Else
                TorreVo.CCLUtilidades.ShowError("La tarea ingresada no existe")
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

    Private Sub CCLDatagridControl1_CCLBackgroundWorkerRunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles CCLDatagridControl1.CCLBackgroundWorkerRunWorkerCompleted
        Try
        Catch ex As Exception

        End Try
    End Sub


    Private Sub TxtSku_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSku.KeyPress
        Try
            If CStr(e.KeyChar) = vbCr Then
                ProcesarSku()
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Works only while the SKU box is editable, which means a task is loaded and not "CP".
    ''' SetIgual first turns the keypad expression into a number, and an empty quantity becomes 1.
    ''' The line is then sent, the task reloaded, and at 100% the close is offered. The Finally
    ''' block clears both boxes on success and on failure.
    ''' </summary>
    Private Sub ProcesarSku()
        Try
            Try
                If Not TxtSku.ReadOnly Then
                    SetIgual()
                    If Not String.IsNullOrEmpty(TxtSku.Text) Then
                        ' CLng rounds to even, so "2.5" sends 2. If SetIgual could not evaluate
                        ' the text, it stays as typed, CLng throws here, and the caller shows the
                        ' error.
                        service.sp_process_picking_line2(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TaskTpkId, TxtSku.Text, CLng(TxtCantidad.Text), ctx.UserName)
                        LoadDatos(True)
                        If ProgressBar1.Value >= 100 Then
                            FinalizarTarea()
                        End If
                    Else
                        TorreVo.CCLUtilidades.ShowAlert("Es necesario ingresar un sku valido")
                    End If
                End If
            Catch ex As Exception
                Throw ex
            End Try
        Finally
            TxtSku.Text = ""
            TxtCantidad.Text = ""
        End Try
    End Sub
    Private Sub btnFinalizarTarea_Click(sender As Object, e As EventArgs) Handles btnFinalizarTarea.Click
        Try
            FinalizarTarea()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' F5, the button and the automatic close at 100% all pass through the Enabled check and a
    ''' confirmation that defaults to the second button.
    ''' </summary>
    Private Sub FinalizarTarea()
        Try
            If btnFinalizarTarea.Enabled Then
                If TorreVo.CCLUtilidades.Confirmacion("Esta seguro que desea finalizar la tarea", MessageBoxDefaultButton.Button2) Then
                    ' Uses the ids stored by the last LoadDatos. Initialize does not clear them,
                    ' but it disables the button, so another task must be loaded before this runs
                    ' again.
                    service.sp_closelpn_pickingtask2(TaskTpkId, TaskLocationType, TaskLocationId, ctx.UserName)
                    Initialize()
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' DataTable.Compute evaluates the keypad text as an expression, e.g. "3*4+2" gives 14 and
    ''' "10-3" gives 7. A trailing operator such as "7*" makes Compute throw; the error is shown and
    ''' the text stays unchanged.
    ''' </summary>
    Private Sub SetIgual()
        Try
            If TxtCantidad.Text = String.Empty Then
                TxtCantidad.Text = 1
            End If
            Dim dt As New DataTable
            Dim a As Double = dt.Compute(TxtCantidad.Text, 0)
            TxtCantidad.Text = a
            TxtSku.Focus()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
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
    ''' Each digit button appends its own caption, then focus returns to the SKU box so a scan can
    ''' follow at once.
    ''' </summary>
    Private Sub btn1_Click(sender As Object, e As EventArgs) Handles btn4.Click, btn9.Click, btn8.Click, btn7.Click, btn6.Click, btn5.Click, btn3.Click, btn2.Click, btn1.Click, btn0.Click
        Try
            TxtCantidad.Text += CType(sender, Button).Text
            TxtSku.Focus()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub


    Private Sub btnCE_Click(sender As Object, e As EventArgs) Handles btnCE.Click
        TxtCantidad.Text = String.Empty
    End Sub

    ''' <summary>
    ''' An operator is added only after at least one character and never twice in a row, so "5+"
    ''' cannot become "5++". A different operator can still follow, e.g. "5+-".
    ''' </summary>
    Private Sub btnMAS_Click(sender As Object, e As EventArgs) Handles btnMAS.Click
        Try
            If TxtCantidad.Text.Length > 0 Then
                If TxtCantidad.Text(TxtCantidad.Text.Length - 1) <> "+" Then
                    TxtCantidad.Text += "+"
                End If
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the picture submits the SKU, the same as Enter in the SKU box.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Try
            ProcesarSku()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub lblTskId_Click(sender As Object, e As EventArgs) Handles lblTskId.Click
        Try
            InitializeTask()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the task number and brings its box back in front of lblTskId before resetting the
    ''' screen.
    ''' </summary>
    Private Sub InitializeTask()
        Try
            TxtTaskId.BringToFront()
            TxtTaskId.Text = ""
            Initialize()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Enter in the quantity box only evaluates the expression; nothing is sent to the service.
    ''' </summary>
    Private Sub TxtCantidad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCantidad.KeyPress
        Try
            If CStr(e.KeyChar) = vbCr Then
                SetIgual()
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    Private Sub btnMenos_Click(sender As Object, e As EventArgs) Handles btnMenos.Click
        Try
            If TxtCantidad.Text.Length > 0 Then
                If TxtCantidad.Text(TxtCantidad.Text.Length - 1) <> "-" Then
                    TxtCantidad.Text += "-"
                End If
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    Private Sub btnMult_Click(sender As Object, e As EventArgs) Handles btnMult.Click
        Try
            If TxtCantidad.Text.Length > 0 Then
                If TxtCantidad.Text(TxtCantidad.Text.Length - 1) <> "*" Then
                    TxtCantidad.Text += "*"
                End If
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub
End Class
