' Lists rating tasks in a paged grid, filtered by task type and an optional validity date range,
' and lets the user create, edit and delete them. The constructor builds the service and fills the
' task-type combo, Load declares the grid columns, and Search sends the same filters to a list
' call and a count call and binds both results to CCLDatagridControl1. Add and edit open
' CreateEditRatingTaskForm as an MDI child sharing this form's MdiParent, and closing that child
' triggers Search(False) so the grid shows the changes. After each background load the grid's
' headers are set again and its id columns are switched off.
Imports System.ComponentModel

Imports TorreVo
Imports Oracle.DataAccess.Client
Imports FensaLia

Imports SW_MTCE_OBJECTS
Imports SW_MTCE_OBJECTS.DO
Imports SW_MTCE_OBJECTS.Vo
Imports PrivaTo.Model

Public Class QueryRatingTaskForm_Mod
    Implements CCLIDatagridControl


#Region "Members"

    ''' <summary>
    ''' Security context passed in by the caller; Search reads the owner and depot ids from it, the
    ''' delete sends its user name, and the create/edit forms receive it.
    ''' </summary>
    Private ctx As SecurityContext
    Dim service As IService
    ''' <summary>
    ''' Date filter values sent to both the list and the count call; they are set to Nothing when
    ''' the date checkbox is off, so no date range is applied.
    ''' </summary>
    Dim AuxDateFrom As Date?
    Dim AuxDateTo As Date?
    Dim o As VMT_RATING_TASKS_VO1

#End Region

#Region "Constructor"

    ''' <summary>
    ''' The service must exist before SetResources runs, because SetResources asks it for the task
    ''' types that fill the combo.
    ''' </summary>
    Sub New(ByRef ctx As SecurityContext)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        WindowState = FormWindowState.Maximized
        Me.ctx = ctx
        service = New Service
        Me.SetResources()
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Columns are declared here, before any search can bind data to the grid.
    ''' </summary>
    Private Sub QueryQualityStatesForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.LoadColumnas()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtRatingTaskTitleFrm")
        Me.LblTitle.Text = Util.GetResxMessage("TmtRatingTaskTitleFrm")

        Me.BtnSearch.Text = Util.GetResxMessage("AppSearchBtn") 'BUSCAR
        ' The pickers start disabled; CkbInicio_CheckedChanged enables them while the date
        ' checkbox is ticked.
        Me.DtpDateFrom.Enabled = False
        Me.DtpDateTo.Enabled = False

        Me.LblTask.Text = Util.GetResxMessage("AppTaskLbl") 'TAREA
        Me.LblDateFrom.Text = Util.GetResxMessage("AppValidityLbl") 'VIGENCIA
        Me.GrpSearch.Text = Util.GetResxMessage("AppSearchGrp") 'BUSQUEDA

        Dim TaskType As VMT_TASK_TYPE_VO1
        Dim ListTaskType As New List(Of VMT_TASK_TYPE_VO1)

        ' A placeholder entry with id 0 is put first so the combo can show "no task type chosen";
        ' index 0 selects it by default.
        TaskType = New VMT_TASK_TYPE_VO1
        TaskType.TTT_NAME = "-"
        TaskType.TTT_ID = 0
        ListTaskType.Add(TaskType)

        ListTaskType.AddRange(service.TmtRatingTaskGetListTaskType)

        Me.CmbTaskType.DataSource = ListTaskType
        Me.CmbTaskType.DisplayMember = "TTT_NAME"
        Me.CmbTaskType.ValueMember = "TTT_ID"
        Me.CmbTaskType.SelectedIndex = 0

    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            Search()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Initialize is handed to CCLPaginacionRegistroInicial. The button and the Enter key use the
    ''' default True, while refreshes after a child form closes, after a delete, and on the grid's
    ''' CCLConsultarDatos request pass False.
    ''' </summary>
    Private Sub Search(Optional ByVal Initialize As Boolean = True)

        Try
            ' Search reads the checkbox itself, not whether the pickers are enabled; .Date drops
            ' the time part, so 14:30 on a given day is sent as midnight of that day.
            If Me.CkbInicio.Checked = True Then
                Me.AuxDateFrom = Me.DtpDateFrom.Value.Date
                Me.AuxDateTo = Me.DtpDateTo.Value.Date
            Else
                Me.AuxDateFrom = Nothing
                Me.AuxDateTo = Nothing
            End If

            ' The button stays disabled while the query runs; the Finally block re-enables it and
            ' restores the cursor even when the query throws.
            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor
            ' The list call and the count call receive the same filter arguments, so the total
            ' count matches the rows being paged. Only the list call also gets the start row, the
            ' page size and the ordering, which is RTSK_DATE_FROM descending unless the grid
            ' supplies another. With the "-" placeholder the selected value is 0, which compares
            ' equal to Nothing under late binding, so no task type filter is sent.
            Me.CCLDatagridControl1.DataSource(Of VMT_RATING_TASKS_VO1)(service.TmtRatingTaskGetList(0, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID,
                                                                              IIf(Me.CmbTaskType.SelectedValue <> Nothing, Me.CmbTaskType.SelectedValue, Nothing), 0, AuxDateFrom, AuxDateTo,
                                                                              0, 0, 0, 0, 0, 0, 0,
                                                                              Me.CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize),
                                                                              Me.CCLDatagridControl1.CCLPaginacionCantidadRegistros,
                                                                              Me.CCLDatagridControl1.CCLOrdenamiento("RTSK_DATE_FROM Desc")),
                                                               service.TmtRatingTaskGetListCount(0, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, IIf(Me.CmbTaskType.SelectedValue <> Nothing, Me.CmbTaskType.SelectedValue, Nothing),
                                                               0, AuxDateFrom, AuxDateTo,
                                                               0, 0, 0, 0, 0, 0, 0))

        Catch ex As Exception
            ' Errors are shown here, inside Search, so the callers' own Try blocks rarely see
            ' them.
            MessageBox.Show(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            BtnSearch.Enabled = True
        End Try

    End Sub

    Private Sub TlsNew_Click(sender As Object, e As EventArgs)
        Dim Form As New CreateEditRatingTaskForm(ctx, Util.ActionForm.CREATE, Nothing)
        Form.MdiParent = MdiParent
        AddHandler Form.FormClosing, AddressOf Form2_FormClosing
        Form.Show()
    End Sub

    ''' <summary>
    ''' Shared by every create and edit form this form opens; the refresh passes False instead of
    ''' the default.
    ''' </summary>
    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs)
        Me.Search(False)
    End Sub

    Private Sub Search_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbTaskType.KeyUp
        ' Enter in the task-type combo runs the same search as the button, including the True
        ' default.
        If (e.KeyCode.Equals(Keys.Enter)) Then
            Me.Search()
        End If
    End Sub

#End Region

#Region "IDatagridControl"

    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados

        Try

            ' Adds a custom grid button using the first image of ImageList1; its clicks arrive in
            ' CCLDatagridControl1_CCLClickBotones as "btnAbrir".
            Me.CCLDatagridControl1.AgregarBoton("btnAbrir", "Abrir Documento", ImageList1.Images(0), True)

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas

        Try
            ' The id comes first: the delete reads it from column 0 of the current row.
            Me.CCLDatagridControl1.AgregarColumnas("RTSK_ID", "RTSK_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("TTT_NAME", Util.GetResxMessage("AppTaskLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("RTYP_NAME", Util.GetResxMessage("AppScaleLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("RTSK_DATE_FROM", Util.GetResxMessage("AppValidityLbl"), True, GetType(Date), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            ' Both date columns get the same validity header.
            Me.CCLDatagridControl1.AgregarColumnas("RTSK_DATE_TO", Util.GetResxMessage("AppValidityLbl"), True, GetType(Date), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("RTSK_EACH_QTY", Util.GetResxMessage("AppEachQtyLbl"), True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("RTSK_MIN_VALUE", Util.GetResxMessage("AppMinValueLbl"), True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("RTSK_MIN_VALUE_SCORE", Util.GetResxMessage("AppMinValueScoreLbl"), True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("RTSK_MAX_VALUE", Util.GetResxMessage("AppMaxValueLbl"), True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("RTSK_MAX_VALUE_SCORE", Util.GetResxMessage("AppMaxValueScoreLbl"), True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("RTSK_OWNER_ID", "RTSK_OWNER_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("RTSK_DEPOT_ID", "RTSK_DEPOT_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("RTSK_TASK_TYPE_ID", "RTSK_TASK_TYPE_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
            Me.CCLDatagridControl1.AgregarColumnas("RTSK_RATING_TYPE_ID", "RTSK_RATING_TYPE_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, False, True, TorreVo.Controls.TipoOrden.SinOrden, True, True, 100, TorreVo.Controls.TipoDeLetra.Normal)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Public Sub LoadDatos(Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos

        Try

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox

        Try

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Runs after each background load of the grid; headers are reapplied here as well as in
    ''' LoadColumnas.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLBackgroundWorkerRunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles CCLDatagridControl1.CCLBackgroundWorkerRunWorkerCompleted

        Try
            CCLDatagridControl1.ModificarColumna("TTT_NAME", Util.GetResxMessage("AppTaskLbl")) 'TAREA
            CCLDatagridControl1.ModificarColumna("RTYP_NAME", Util.GetResxMessage("AppScaleLbl")) 'ESCALA
            CCLDatagridControl1.ModificarColumna("RTSK_DATE_FROM", Util.GetResxMessage("AppValidityLbl")) 'VIGENCIA
            CCLDatagridControl1.ModificarColumna("RTSK_DATE_TO", Util.GetResxMessage("AppValidityLbl")) 'VIGENCIA
            CCLDatagridControl1.ModificarColumna("RTSK_EACH_QTY", Util.GetResxMessage("AppEachQtyLbl")) 'FRECUENCIA
            CCLDatagridControl1.ModificarColumna("RTSK_MIN_VALUE", Util.GetResxMessage("AppMinValueLbl")) 'RENDIMIENTO MIN
            CCLDatagridControl1.ModificarColumna("RTSK_MIN_VALUE_SCORE", Util.GetResxMessage("AppMinValueScoreLbl")) '% PUNTEO MIN
            CCLDatagridControl1.ModificarColumna("RTSK_MAX_VALUE", Util.GetResxMessage("AppMaxValueLbl")) 'RENDIMIENTO MAX
            CCLDatagridControl1.ModificarColumna("RTSK_MAX_VALUE_SCORE", Util.GetResxMessage("AppMaxValueScoreLbl")) '% PUNTEO MAX

            ' The id columns are switched off with the three-argument overload; RTSK_ID is still
            ' read from column 0 by the delete handler.
            CCLDatagridControl1.ModificarColumna("RTSK_ID", False, Nothing)
            CCLDatagridControl1.ModificarColumna("RTSK_OWNER_ID", False, Nothing)
            CCLDatagridControl1.ModificarColumna("RTSK_DEPOT_ID", False, Nothing)
            CCLDatagridControl1.ModificarColumna("RTSK_TASK_TYPE_ID", False, Nothing)
            CCLDatagridControl1.ModificarColumna("RTSK_RATING_TYPE_ID", False, Nothing)

            ' These two fields are not declared in LoadColumnas but are still switched off here by
            ' name.
            CCLDatagridControl1.ModificarColumna("RTSK_MIN_VALUE_EACH", False, Nothing)
            CCLDatagridControl1.ModificarColumna("RTSK_MAX_VALUE_EACH", False, Nothing)

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLClickBotones(NombreBoton As String, Row As DataRow, CurrentCell As DataGridViewCell, DatosSeleccioandos As DataTable) Handles CCLDatagridControl1.CCLClickBotones
        Try
            Select Case NombreBoton
                Case "btnAbrir"

                Case "dfgfg"

            End Select

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila

        Try
            ' Nothing is deleted unless the user answers Yes; Yes is also the default button.
            If MessageBox.Show(Util.GetResxMessage("TmtRatingTaskDeleteConfirm"), Util.GetResxMessage("AppMessageConfirm"),
                               MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                ' The id comes from column 0 of the grid's current row, not from the Row argument;
                ' the user name from the context goes along with it. If the delete throws, the
                ' refresh and success message are skipped and the error is shown.
                service.TmtRatingTaskDelete(Me.CCLDatagridControl1.CCLDataGridView.Item(0, Me.CCLDatagridControl1.CCLDataGridView.CurrentRow.Index).Value,
                                            ctx.UserName)
                ' The grid is reloaded before the success message, so the deleted row is already
                ' gone when the message appears.
                Me.Search(False)
                MessageBox.Show(Util.GetResxMessage("TmtRatingTaskDeleteMessage"), Util.GetResxMessage("AppMessage"),
                                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If


        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion

        Try

            Try

                ' Editing needs a current cell; otherwise an alert is shown and no form opens. The
                ' event's Row is passed to the form in EDIT mode.
                If Not CurrentCell Is Nothing Then

                    Dim Form As New CreateEditRatingTaskForm(ctx, Util.ActionForm.EDIT, Row)
                    Form.MdiParent = MdiParent
                    AddHandler Form.FormClosing, AddressOf Form2_FormClosing
                    Form.Show()
                Else
                    TorreVo.CCLUtilidades.ShowAlert("Es necesario seleccionar un registro")
                End If

            Catch ex As Exception
                ' Errors from building or showing the edit form are shown here with an error
                ' caption; the outer catch handles anything thrown outside this inner block.
                MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion

        Try
            ' Same create path as a new record: CREATE mode, no row, shared MDI parent, and a
            ' refresh once it closes.
            Dim Form As New CreateEditRatingTaskForm(ctx, Util.ActionForm.CREATE, Nothing)
            Form.MdiParent = MdiParent
            AddHandler Form.FormClosing, AddressOf Form2_FormClosing
            Form.Show()

        Catch ex As Exception
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid itself asks for data; the False passed to Search differs from the True
    ''' used by the button and the Enter key.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Me.Search(False)
    End Sub

#End Region


    Private Sub CkbInicio_CheckedChanged(sender As Object, e As EventArgs) Handles CkbInicio.CheckedChanged
        ' Keeps the pickers' Enabled state matching the checkbox; the filter itself is decided in
        ' Search from the checkbox.
        If Me.CkbInicio.Checked = True Then
            Me.DtpDateFrom.Enabled = True
            Me.DtpDateTo.Enabled = True
        Else
            Me.DtpDateFrom.Enabled = False
            Me.DtpDateTo.Enabled = False
        End If
    End Sub
End Class
