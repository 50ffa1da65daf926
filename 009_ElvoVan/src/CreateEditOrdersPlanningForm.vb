' Creates or edits an order-planning header (name, description and type) and, once the header has
' an id, manages its lines of process orders in a paged grid. The constructor stores the context,
' mode, source row and key and sets the captions. The first Activated pass defines the grid
' columns and starts a worker that loads the type list. In edit mode that pass also loads the
' lines for Key. When the worker finishes it binds the combo and builds o, so o exists only after
' that point. Line adds and deletes send semicolon-joined id lists to the service and then reload
' the grid.
Imports System.Data.OleDb
Imports TorreVo
Imports FensaLia
Public Class CreateEditOrdersPlanningForm
    Implements CCLIDatagridControl

#Region "VARIABLES"
    ''' <summary>
    ''' Supplies the owner and depot for a new header and the user name passed to every service
    ''' write.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private Context As ContextOutbound
    ''' <summary>
    ''' Source row in edit mode, read only when the worker completes, to fill o and the fields.
    ''' </summary>
    Private _Row As DataRow = Nothing
    ''' <summary>
    ''' Header being created or edited. It is assigned only in BackgroundWorker1_RunWorkerCompleted
    ''' and is then read by BtnSave_Click and the add-lines handler.
    ''' </summary>
    Public o As TOB_ORDERS_PLANNING
    ''' <summary>
    ''' Rebuilt for each chosen process order in the add handler; the instance left after the loop
    ''' is the one passed to TobOrderPlanningLinesCreate.
    ''' </summary>
    Private LinesCreate As TOB_ORDERPLANNING_LINES
    ''' <summary>
    ''' Rows bound to the grid. LoadDatos replaces them with a page from the service, and the add
    ''' handler appends to them.
    ''' </summary>
    Dim Lines As New List(Of VOB_ORDERPLANNING_LINES)
    Dim ServiceOutbound As IServiceOutbound = New ServiceOutbound
    ''' <summary>
    ''' Mode of the form. It switches from CREAR to EDITAR after a successful create, so the next
    ''' save updates the header instead of creating another.
    ''' </summary>
    Dim Action As Util.ActionForm
    ''' <summary>
    ''' Header id used to query lines. The constructor sets it for edit mode, and the add handler
    ''' sets it to o.OPN_ID before reloading.
    ''' </summary>
    Dim Key As Long = 0
    Dim OrderPlanningType As List(Of DropDownListItem)
    ''' <summary>
    ''' Guards the one-time work in the Activated handler.
    ''' </summary>
    Dim Loaded As Boolean = False
#End Region


    ''' <summary>
    ''' SetResources runs after InitializeComponent because it writes to labels that the designer
    ''' code creates. The title it sets follows the mode given here.
    ''' </summary>
    Sub New(ByRef ctx As SecurityContext, action As Util.ActionForm, Optional Row As DataRow = Nothing, Optional ByVal key As Long = 0)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.ctx = ctx
        Me.Action = action
        Me._Row = Row
        Me.Key = key
        SetResources()

    End Sub

    ''' <summary>
    ''' A new header takes its owner and depot from the current context; its OPN_ID stays unset
    ''' until TobOrderPlanningCreate returns one.
    ''' </summary>
    Private Sub CreateObject()
        o = New TOB_ORDERS_PLANNING
        o.OPN_OWNER_ID = ctx.Owner.OWN_ID
        o.OPN_DEPOT_ID = ctx.Depot.DPT_ID
    End Sub

    Private Sub CreateEditOrdersPlanningForm_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Try
            If Loaded Then
                Return
            End If
            Loaded = True

            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            LoadBotonesPersonalizados()
            ' Activated fires every time the form regains focus, so Loaded limits the columns,
            ' the type list and, in edit mode, the grid data to the first pass. On that pass the
            ' worker binds the combo and builds o.
            StartWorker1()
            ' A header that is not yet saved has no id to attach lines to, so adding and deleting
            ' are disabled here. BtnSave_Click re-enables adding after the create succeeds.
            If Action = Util.ActionForm.CREAR Then
                Me.CCLDatagridControl1.CCLBotonAgregar.Enabled = False 'se esta aplazando la accion de crear ordenes por planificacion
                Me.CCLDatagridControl1.CCLBotonEditar.Visible = False
                Me.CCLDatagridControl1.CCLBotonEliminar.Enabled = False
            Else
                ' True asks the grid to start from its first page.
                LoadDatos(True)
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub


    Private Sub CreateEditOrdersPlanningForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "Background"

    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses below attach DoWork and RunWorkerCompleted.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New ComponentModel.BackgroundWorker
#Region "BACKGROUNWORKER1"

    ''' <summary>
    ''' RunWorkerAsync throws InvalidOperationException while the worker is running, so a second
    ''' start is ignored instead.
    ''' </summary>
    Sub StartWorker1()
        If Me.BackgroundWorker1.IsBusy Then
            Return
        End If
        Me.BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' This runs off the UI thread, so it only fills the field and the controls are bound
            ' in RunWorkerCompleted. A failure goes to debug output and is shown there, and the
            ' combo then binds whatever the field already holds.
            OrderPlanningType = ServiceOutbound.TobOrderPlanningTypeGetDropDownList()
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' The error is only reported. Execution continues, so o is still created and the form
            ' stays usable.
            If e.Error IsNot Nothing Then
                TorreVo.CCLUtilidades.ShowError(e.Error)
            End If

            'Cargar combo
            Me.CmbOrderPlanningType.DataSource = OrderPlanningType
            Me.CmbOrderPlanningType.DisplayMember = "Display"
            Me.CmbOrderPlanningType.ValueMember = "Value"
            ' Clears the first item that binding selects automatically, so a new header starts
            ' with no type and ValidateFields blocks saving until the user picks one.
            Me.CmbOrderPlanningType.SelectedIndex = -1

            If Action = Util.ActionForm.CREAR Then
                CreateObject()
            Else
                o = New TOB_ORDERS_PLANNING
                ' In edit mode _Row must be set and hold these four columns. A DBNull or missing
                ' column throws here, is written to debug output and shown, and leaves the fields
                ' blank.
                o.OPN_ID = _Row.Item("OPN_ID")
                o.OPN_NAME = _Row.Item("OPN_NAME")
                o.OPN_DESCRIPTION = _Row.Item("OPN_DESCRIPTION")
                o.OPN_ORDERPLANNING_TYPE_ID = _Row.Item("OPN_ORDERPLANNING_TYPE_ID")

                Me.TxtName.Text = o.OPN_NAME
                Me.TxtDescription.Text = o.OPN_DESCRIPTION
                ' Set after DataSource, ValueMember and DisplayMember so that the id can be
                ' matched against the Value entries of the bound list.
                Me.CmbOrderPlanningType.SelectedValue = o.OPN_ORDERPLANNING_TYPE_ID
            End If

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            ' Restores the cursor whether or not loading failed.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#End Region

#Region "ADD,EDIT"
    ''' <summary>
    ''' Captions come from the resource file. The title reflects the mode at construction and is not
    ''' refreshed when a create turns the form into edit mode.
    ''' </summary>
    Private Sub SetResources()
        If Action = Util.ActionForm.CREAR Then
            Me.Text = Util.GetResxMessage("TobOrderPlanningNameCreateFrm")
            Me.LblTitle.Text = Util.GetResxMessage("TobOrderPlanningNameCreateFrm")


        Else
            Me.Text = Util.GetResxMessage("TobOrderPlanningNameUpdateFrm")
            Me.LblTitle.Text = Util.GetResxMessage("TobOrderPlanningNameUpdateFrm")

        End If
        Me.LblName.Text = Util.GetResxMessage("AppNameLbl")
        Me.LblDescription.Text = Util.GetResxMessage("AppDescription")
        Me.LblOrderPlanningType.Text = Util.GetResxMessage("AppOrdersPlanningTypeLbl")
        Me.BtnSave.Text = Util.GetResxMessage("AppSaveBtn")
        Me.BtnClose.Text = Util.GetResxMessage("AppCloseBtn")
        Me.GrpInformacion.Text = Util.GetResxMessage("AppInformationGrp")
    End Sub

    ''' <summary>
    ''' Returns False at the first failing check and shows only that check's message. The name must
    ''' not be exactly empty, so a name of spaces passes. A type counts as chosen when SelectedValue
    ''' is set, which SelectedIndex -1 leaves unset.
    ''' </summary>
    Private Function ValidateFields()
        Try
            If Me.TxtName.Text = String.Empty Then
                MessageBox.Show(Util.GetResxMessage("TobOrdersPlanningValidateName"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If Me.CmbOrderPlanningType.SelectedValue = Nothing Then
                MessageBox.Show(Util.GetResxMessage("TobOrdersPlanningValidateType"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            Return True

        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' The form values are copied into o before the confirmation, so answering No leaves o holding
    ''' the edited values without saving them.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If ValidateFields() Then
                o.OPN_NAME = Me.TxtName.Text
                o.OPN_DESCRIPTION = Me.TxtDescription.Text
                o.OPN_ORDERPLANNING_TYPE_ID = Me.CmbOrderPlanningType.SelectedValue

                If Action = Util.ActionForm.CREAR Then
                    Dim confirmCreate As Boolean = MessageBox.Show(Util.GetResxMessage("TobOrdersPlanningCreateConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes

                    If confirmCreate Then
                        ' The service returns the new id, which is stored on o. The add handler
                        ' then uses it both as the parent of new lines and as Key.
                        o.OPN_ID = ServiceOutbound.TobOrderPlanningCreate(o, Me.ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TobOrdersPlanningCreateMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.CCLDatagridControl1.CCLBotonAgregar.Enabled = True
                        ' The form stays open in edit mode, with the Add button now enabled, so
                        ' lines can be attached to the header just saved.
                        Action = Util.ActionForm.EDITAR
                    End If
                Else

                    Dim confirmEdit As Boolean = MessageBox.Show(Util.GetResxMessage("TobOrdersPlanningUpdateConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes

                    If confirmEdit Then
                        ServiceOutbound.TobOrderPlanningUpdate(o, Me.ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TobOrdersPlanningUpdateMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        ' Only an update closes the form from here.
                        Me.Close()
                    End If
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

#End Region

#Region "Propiedades DatagridControl"
    Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados

        Try

            'codigo para cargar botones personalizados 

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each first argument is the data field the column binds to. The same names are used by the
    ''' alignment handler and, for OPL_ID, by the delete handler, so renaming one means changing
    ''' them together. Only the first column sorts ascending by default, and the numeric quantity
    ''' columns use the N0 format.
    ''' </summary>
    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas

        Try
            'codigo para agregar columnas'
            '1
            CCLDatagridControl1.AgregarColumnas("OPL_PROCESSORDER_ID", Util.GetResxMessage("AppCodeLbl"), True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.CCLControlCCLTexto, True, True, True, TorreVo.Controls.TipoOrden.CCLOrdenAscendente,)
            '2
            CCLDatagridControl1.AgregarColumnas("PCC_OBO_TRACKING_NUMBER", Util.GetResxMessage("AppTrackingNumberLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLControlCCLTexto, True, True, True, TorreVo.Controls.TipoOrden.CCLOrdenSinOrden,)
            '3
            CCLDatagridControl1.AgregarColumnas("PRO_DESCRIPTION", Util.GetResxMessage("AppProcessOrderLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLControlCCLTexto, True, True, True, TorreVo.Controls.TipoOrden.CCLOrdenSinOrden,)
            '4
            CCLDatagridControl1.AgregarColumnas("PRO_LINES", Util.GetResxMessage("TobProcessOrdersQuantityLbl"), True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.CCLControlCCLTexto, True, True, True, TorreVo.Controls.TipoOrden.CCLOrdenSinOrden,,, 100, TorreVo.Controls.TipoDeLetra.Normal,,,, "A", "I", "N0")
            '5
            CCLDatagridControl1.AgregarColumnas("PCC_PKO_EACH_QTY", Util.GetResxMessage("AppEachQtyLbl"), True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.CCLControlCCLTexto, True, True, True, TorreVo.Controls.TipoOrden.CCLOrdenSinOrden,,, 100, TorreVo.Controls.TipoDeLetra.Normal,,,, "A", "I", "N0")
            '6
            CCLDatagridControl1.AgregarColumnas("PCC_PKO_CASE_COUNT", Util.GetResxMessage("AppCseComplete"), True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.CCLControlCCLTexto, True, True, True, TorreVo.Controls.TipoOrden.CCLOrdenSinOrden,,, 100, TorreVo.Controls.TipoDeLetra.Normal,,,, "A", "I", "N0")
            '7
            CCLDatagridControl1.AgregarColumnas("PCC_PKO_MODULE_CASE_COUNT", Util.GetResxMessage("AppCseModule"), True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.CCLControlCCLTexto, True, True, True, TorreVo.Controls.TipoOrden.CCLOrdenSinOrden,,, 100, TorreVo.Controls.TipoDeLetra.Normal,,,, "A", "I", "N0")
            '8
            CCLDatagridControl1.AgregarColumnas("POT_NAME", Util.GetResxMessage("AppProcessOrderTypeLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLControlCCLTexto, True, True, True, TorreVo.Controls.TipoOrden.CCLOrdenSinOrden,)
            '9
            CCLDatagridControl1.AgregarColumnas("PCC_OBO_SOLDTO", Util.GetResxMessage("AppSoldToLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLControlCCLTexto, True, True, True, TorreVo.Controls.TipoOrden.CCLOrdenSinOrden,)
            '10
            CCLDatagridControl1.AgregarColumnas("POS_DESCRIPTION", Util.GetResxMessage("TobProcessOrdersStateLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLControlCCLTexto, True, True, True, TorreVo.Controls.TipoOrden.CCLOrdenSinOrden,)
            '11
            CCLDatagridControl1.AgregarColumnas("PRO_CREATED_BY", Util.GetResxMessage("AudCreatedByLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.CCLControlCCLTexto, True, True, True, TorreVo.Controls.TipoOrden.CCLOrdenSinOrden,)
            '12
            CCLDatagridControl1.AgregarColumnas("PRO_CREATED_ON", Util.GetResxMessage("AudCreatedOnLbl"), True, GetType(Date), TorreVo.Controls.TipoCampoDataGridView.CCLControlCCLTexto, True, True, True, TorreVo.Controls.TipoOrden.CCLOrdenSinOrden,)
            '13
            CCLDatagridControl1.AgregarColumnas("OPL_ID", "OPL_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.CCLControlCCLTexto, True, False, True, TorreVo.Controls.TipoOrden.CCLOrdenSinOrden,)


        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Fetches one page using the grid's start record (reset when Initialize is True), page size
    ''' and current ordering. The total is queried separately so the grid can size its paging.
    ''' </summary>
    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try
            Cursor.Current = Cursors.WaitCursor

            Me.Lines = ServiceOutbound.TobOrderPlanningLinesGetList(Key, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento())
            CCLDatagridControl1.DataSource(Lines, ServiceOutbound.TobOrderPlanningLinesGetListCount(Key))


            ' Editing and deleting are enabled only when the header has at least one line; with no
            ' rows both buttons are disabled.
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
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

#Region "Events"

    ''' <summary>
    ''' Opens the process-order picker, whose ShowDialog here returns the chosen lines. It creates
    ''' them under the current header, shows them at once, then reloads from the service.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLAgregarClick(sender As Object, e As EventArgs) Handles CCLDatagridControl1.CCLAgregarClick
        Try

            Dim findTobOrderPlaning As New FindTobProcessOrdersForm_Mod(ctx)


            Dim newLine = findTobOrderPlaning.ShowDialog()
            Dim tobProcessOrdersInLine As String = Nothing

            ' Nothing is created unless the picker returned lines and its DialogResult is OK.
            If newLine IsNot Nothing AndAlso findTobOrderPlaning.DialogResult = Windows.Forms.DialogResult.OK Then

                For Each tobOrdersPlanningLine In newLine
                    LinesCreate = New TOB_ORDERPLANNING_LINES
                    ' Lines are tied to o.OPN_ID, which is why adding stays disabled until the
                    ' header has been created.
                    LinesCreate.OPL_ORDERPLANNING_ID = o.OPN_ID
                    LinesCreate.OPL_PROCESSORDER_ID = tobOrdersPlanningLine.OPL_PROCESSORDER_ID
                    ' A Nothing string concatenates as empty in Visual Basic, so the first pass
                    ' needs no special case. Process orders 15 and 22 build "15;22;".
                    tobProcessOrdersInLine += LinesCreate.OPL_PROCESSORDER_ID & ";"
                    tobOrdersPlanningLine.OPL_ID = LinesCreate.OPL_ID
                    Lines.Add(tobOrdersPlanningLine)
                Next

                ' Drops the trailing separator, so "15;22;" becomes "15;22" before it is sent.
                tobProcessOrdersInLine = tobProcessOrdersInLine.Substring(0, tobProcessOrdersInLine.Length - 1)

                ServiceOutbound.TobOrderPlanningLinesCreate(LinesCreate, ctx.UserName, tobProcessOrdersInLine)

                ' Shows the appended rows right away, using the list length as the total.
                CCLDatagridControl1.DataSource(Lines, Lines.Count)
            End If

            ' After a create, Key is still the constructor value. Setting it here makes the reload
            ' query the new header's lines and replace Lines with the stored page.
            Key = o.OPN_ID
            LoadDatos(False)

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after the grid has loaded and its columns exist. The names must match those given in
    ''' LoadColumnas, or the Columns lookup finds nothing.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLBackgroundWorkerRunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles CCLDatagridControl1.CCLBackgroundWorkerRunWorkerCompleted


        Me.CCLDatagridControl1.CCLDataGridView.Columns("PRO_LINES").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.CCLDatagridControl1.CCLDataGridView.Columns("PCC_PKO_EACH_QTY").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.CCLDatagridControl1.CCLDataGridView.Columns("PCC_PKO_CASE_COUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.CCLDatagridControl1.CCLDataGridView.Columns("PCC_PKO_MODULE_CASE_COUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

    End Sub

    ''' <summary>
    ''' The grid asks for data when its page or sort changes, so this reload keeps the current page
    ''' position.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try

            LoadDatos(False)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every selected row, not only the row passed in, by joining their OPL_ID values.
    ''' </summary>
    Private Sub CCLDatagridControl1_DalvodexEliminarFila(Row As System.Data.DataRow, CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            Dim confirmDelete As Boolean = MessageBox.Show(Util.GetResxMessage("TobOrderPlanningMsgBoxConfirmDeletedAlert"), Util.GetResxMessage("AppDescription"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes
            If confirmDelete Then

                Dim lineasAEliminar As String = Nothing

                For Each selectedRow As DataRow In CCLDatagridControl1.CCLDatosSeleccionados.Rows

                    lineasAEliminar = lineasAEliminar & selectedRow.Item("OPL_ID") & ";"
                Next

                ' Removes the trailing separator, so "101;102;" becomes "101;102".
                lineasAEliminar = lineasAEliminar.Substring(0, lineasAEliminar.Length - 1)

                ServiceOutbound.TobOrderPlanningLinesDelete(lineasAEliminar, ctx.UserName)
                MessageBox.Show(Util.GetResxMessage("TobOrderPlanningMsgBoxSuccessDeletedAlert"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                ' Reloads the current page so that the deleted lines and the new total are shown.
                LoadDatos(False)
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub
#End Region

#End Region
End Class
