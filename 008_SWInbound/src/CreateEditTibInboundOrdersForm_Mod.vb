' Creates a new inbound order header or edits an existing one, and manages its order lines in a
' grid control. The constructor builds one ContextInbound shared by every DAO, and either starts a
' fresh order in state "PE" or loads the order keyed by the passed row. Load sets up the grid
' columns and buttons and starts a background worker that fetches the lines, state names and
' inbound types; the worker's completion binds the combo, copies the order into the controls and
' locks them by state. Line edits go both to the in-memory Items list and to the entity tracked by
' the shared context, so Save's single SaveChanges call writes the header and the edited lines
' together. The date boxes check their input on key up and on leave, sharing the day, month and
' year scratch fields and a flag the Close button sets to skip the leave check.
Imports TorreVo
Imports System.ComponentModel

Public Partial Class CreateEditTibInboundOrdersForm_Mod
    Implements CCLIDatagridControl

    ''' <summary>
    ''' Service used for the line list and count queries, for the label data and for the printer
    ''' lookup, alongside the DAOs that work on Context.
    ''' </summary>
    Dim ServiceInbound As IServiceInbound = New ServiceInbound
    ''' <summary>
    ''' Grid row handed in by the caller. In edit mode its IBO_OWNER_ID, IBO_DEPOT_ID and IBO_ID key
    ''' the order to load, and label printing reads its IBO_ID. It stays Nothing when the form is
    ''' opened to create.
    ''' </summary>
    Private _Row As DataRow = Nothing

    ''' <summary>
    ''' Supplies the owner id, depot id, plant id and user name used by every query, insert, update
    ''' and print call here.
    ''' </summary>
    Dim ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' Single context passed to all four DAOs. Line entities found through it in CCLCeldaModificada
    ''' are changed in place, so the SaveChanges call in Save also writes those line edits.
    ''' </summary>
    Dim Context As ContextInbound
    Dim TibInboundOrdersDao As TibInboundOrdersDao
    Dim TibInboundOrderLinesDao As TibInboundOrderLinesDao
    Dim TmtProvidersDao As TmtProvidersDao
    Dim TmtInboundTypesDao As TmtInboundTypesDao
    ''' <summary>
    ''' Last provider picked in the provider finder. BtnProvaiders_Click keeps it when the dialog
    ''' returns Nothing, and BtnProvaidersSurp_Click clears it.
    ''' </summary>
    Dim oProvaiders As VMT_PROVIDERS_VO1

    ''' <summary>
    ''' Chooses between the create path (CREAR) and the edit path (EDITAR) in the constructor, the
    ''' worker, SetResources, Save and the button setup.
    ''' </summary>
    Public Action As Util.ActionForm
    ''' <summary>
    ''' Header entity. It is a new object in create mode and is loaded by key in edit mode; Save
    ''' replaces it with whatever Create or Update returns.
    ''' </summary>
    Public Order As TIB_INBOUND_ORDERS
    ''' <summary>
    ''' In-memory list of the lines shown in the grid. The worker fills it, CCLAgregarClick appends
    ''' to it, CCLEliminarFila removes from it, and edits in CCLCeldaModificada locate an entry by
    ''' IOL_ID.
    ''' </summary>
    Public Items As List(Of VIB_INBOUND_ORDERLINES_VO1)

    ''' <summary>
    ''' When True, LoadBotonesPersonalizados adds the print drop-down whose child button the click
    ''' handler matches by its internal name "ImprimirEtiquetasOrden".
    ''' </summary>
    Dim _InboundOrdersPrintLabels As Boolean = False

#Region "declaraciones Worker1"

    ''' <summary>
    ''' Loads the reference data off the UI thread. DoWork only fills fields, and RunWorkerCompleted
    ''' moves those values into the controls on the UI thread.
    ''' </summary>
    WithEvents BackgroundWorker1 As New BackgroundWorker

#End Region

    Dim Providers As List(Of TMT_PROVIDERS_VL)
    ''' <summary>
    ''' Inbound types for the current owner and depot. They are bound to CmbInboundType, with
    ''' IBT_DESCRIPTION shown and IBT_ID as the value.
    ''' </summary>
    Dim InbounTypes As List(Of TMT_INBOUND_TYPES_VL)
    ''' <summary>
    ''' Maps a state code (TIB_CODE) to its description. DoWork fills it with Hashtable.Add, which
    ''' throws on a repeated code; DoWork's catch would then skip the provider and type loads that
    ''' follow.
    ''' </summary>
    Dim States As New Hashtable

    ''' <summary>
    ''' Maps an item id to a string of four flags joined by ";" (lot, expiry date, created date,
    ''' serial), built in CCLAgregarClick. Only items added through the add button in this form get
    ''' an entry, and ValidarItem checks nothing for lines without one.
    ''' </summary>
    Dim htMaterial As New Hashtable

    'para validar las fechas
    Dim numDia As Integer = 0
    ''' <summary>
    ''' numDia, numMes and numAnio are scratch values reused by all four date handlers; each handler
    ''' resets them to 0 before it parses.
    ''' </summary>
    Dim numMes As Integer = 0
    Dim numAnio As Integer = 0
    ''' <summary>
    ''' While True, the Leave handlers of both date boxes skip validation. It is set during KeyUp
    ''' validation, while the pointer is over Close, and while Close is running, so a focus change
    ''' caused by a message box or by closing does not raise a second alert.
    ''' </summary>
    Dim boolValidandoFechas As Boolean = False

    ''' <summary>
    ''' Funcion para inicializar el control
    ''' </summary>
    ''' <param name="_ctx"></param>
    ''' <param name="Action"></param>
    ''' <param name="InboundOrdersPrintLabels"></param>
    ''' <param name="Row"></param>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, ByVal Action As Util.ActionForm, ByVal InboundOrdersPrintLabels As Boolean, Optional ByVal Row As DataRow = Nothing)
        ' A failure anywhere in setup shows a message and still returns the form, with Order
        ' possibly still Nothing; later handlers that read Order would then fail in their own
        ' catch blocks.
        Try
            InitializeComponent()
            ctx = _ctx
            Me.Action = Action
            Me._Row = Row
            _InboundOrdersPrintLabels = InboundOrdersPrintLabels

            ' The context is created before the DAOs so that all four share it, which lets one
            ' SaveChanges commit changes made through any of them.
            Context = New ContextInbound
            Me.TibInboundOrdersDao = New TibInboundOrdersDao(Context)
            Me.TibInboundOrderLinesDao = New TibInboundOrderLinesDao(Context)
            Me.TmtProvidersDao = New TmtProvidersDao(Context)
            Me.TmtInboundTypesDao = New TmtInboundTypesDao(Context)

            ' A new order gets the current date and state "PE", the state that InvalidateControls
            ' treats as fully editable. Its IBO_ID is assigned later, in DoWork. The edit path
            ' needs Row to hold the three key columns.
            Select Case Action
                Case Util.ActionForm.CREAR
                    Order = New TIB_INBOUND_ORDERS
                    Order.IBO_ORDER_DATE = Now()
                    Order.IBO_STATE = "PE"

                Case Util.ActionForm.EDITAR
                    Order = Me.TibInboundOrdersDao.GetByKey(Row("IBO_OWNER_ID"), Row("IBO_DEPOT_ID"), Row("IBO_ID"))
            End Select
            ' Runs after Action is stored because the title text and the visibility of the audit
            ' labels depend on it.
            SetResources()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Carga parcial
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub CreateEditTibInboundOrdersForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Columns must exist before the buttons are added and before any data is bound. The worker
        ' runs last, and its completion handler fills the header fields.
        Try
            ' The wait cursor is reset in the Finally block of
            ' BackgroundWorker1_RunWorkerCompleted, not here.
            Cursor = Cursors.WaitCursor

            LoadColumnas()

            LoadBotonesPersonalizados()

            StartWorker1()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the lines once the form shows: under Mono a grid filled before its form is shown draws no rows.
    ''' </summary>
    Private Sub CreateEditTibInboundOrdersForm_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        ' True is passed through to CCLPaginacionRegistroInicial, the same way as after a
        ' successful scan; the filter-driven reload passes False.
        LoadDatos(True)
    End Sub

#Region "Worker1"

    ''' <summary>
    ''' Metodo que ejecuta las tareas 
    ''' </summary>

    Public Sub StartWorker1()
        ' If the worker is already busy the call returns with the wait cursor set; the running
        ' worker's completion handler restores the default cursor.
        Cursor = Cursors.WaitCursor
        If BackgroundWorker1.IsBusy Then
            Return
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Tareas a ejecutar en Thread secundario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        ' Runs on a worker thread and touches no controls. Any exception is only written to the
        ' debug output, so a failure leaves the fields after that point unset; RunWorkerCompleted
        ' then fails on InbounTypes and shows the error.
        Try

            If Action = Util.ActionForm.CREAR Then
                ' A new order takes its id from the DAO before it is inserted, so lines added with
                ' the add button can carry it in IOL_INORDER_ID, and the label printing and scan
                ' paths can read it from LblIdValue.
                Order.IBO_ID = Me.TibInboundOrdersDao.GetUID()
                Items = New List(Of VIB_INBOUND_ORDERLINES_VO1)
            Else
                ' Existing lines are fetched with 0 and 0 as the paging arguments and no ordering.
                ' The resulting list becomes Items, the list that add, edit and delete operate on.
                Items = Me.ServiceInbound.TibInboundOrderLinesGetListVO1(Me.Order.IBO_ID, 0, 0, Nothing)
            End If


            For Each States0 In Me.TibInboundOrdersDao.GetStates
                States.Add(States0.TIB_CODE, States0.TIB_DESCRIPTION)
            Next

            ' Filtered by owner only, unlike the inbound types, which are also filtered by depot.
            Providers = Me.TmtProvidersDao.GetCList(ctx.Owner.OWN_ID)

            InbounTypes = Me.TmtInboundTypesDao.GetCList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Manejador de los eventos de la Grilla
    ''' </summary>
    ''' <param name="NombreBoton">Su valor es asignado según el NombreInterno que se le dio al botón al momento de su creación</param>
    ''' <param name="Row">Es un objeto de tipo data que contine la fila actual seleccionada en la grilla</param>
    Private Sub CCLDatagridControl1_CCLClickBotones(ByVal NombreBoton As String, ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell, ByVal DatosSeleccionados As System.Data.DataTable) Handles CCLDatagridControl1.CCLClickBotones
        ' NombreBoton is the internal name given when the button was added in
        ' LoadBotonesPersonalizados; any name not listed here does nothing.
        Try
            Select Case NombreBoton
                Case "ImprimirEtiquetasOrden"
                    ' Labels are printed per selected line: the order id comes from _Row, given at
                    ' construction, and the item id from the selected grid row.
                    If Not Row Is Nothing Then
                        Dim form As PrintLabelsInboundOrdersForm = New PrintLabelsInboundOrdersForm(ctx, _Row, Row)
                        If form.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                            Dim PRT_DATA As String
                            ' The service returns the raw label data for the quantity entered in
                            ' the dialog, stamped with the user name.
                            PRT_DATA = Me.ServiceInbound.sp_label_inboundorder(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, _Row("IBO_ID"), Row("IOL_ITEM_ID"), form.Qty, ctx.UserName)

                            Dim pr As TMT_PRINTERS
                            ' The printer is looked up by the depot's plant and the user. Without
                            ' one, the method warns and stops before any file is written.
                            pr = Me.ServiceInbound.TmtPrintersGetByUser(ctx.Depot.DPT_PLANT_ID, ctx.UserName)
                            If pr Is Nothing Then
                                MessageBox.Show("Usuario no tiene impresora parametrizada!", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                                Return
                            End If

                            ' The data goes to a uniquely named file in the current working
                            ' directory; Now.Ticks keeps two prints in a row from sharing a name.
                            Dim fn As String = System.IO.Path.Combine(System.IO.Directory.GetCurrentDirectory, "tmpdplfile" & Now.Ticks & ".dat")
                            Debug.WriteLine(fn)
                            Using sw As IO.StreamWriter = System.IO.File.CreateText(fn)
                                sw.Write(PRT_DATA)
                                sw.Close()
                            End Using

                            ' The file is sent to the printer named by PRT_NAME, and a success
                            ' alert follows.
                            RawPrinterHelper.SendFileToPrinter(pr.PRT_NAME, fn)
                            TorreVo.CCLUtilidades.ShowAlert("Impresion generada con exito")
                        End If
                    End If
                Case "Escanear"
                    ' The reader takes the order id parsed from LblIdValue, which LoadData set
                    ' from Order.IBO_ID; CLng throws if the label is empty or not numeric, and the
                    ' catch shows it.
                    Dim frmReading As InboundOrdersLinesReader = New InboundOrdersLinesReader(ctx, CLng(LblIdValue.Text))
                    Select Case frmReading.ShowDialog()
                        Case System.Windows.Forms.DialogResult.OK
                            ' Only an OK result reloads the lines from the service; Abort and any
                            ' other result leave the grid as it is.
                            LoadDatos(True)
                        Case System.Windows.Forms.DialogResult.Abort

                    End Select
            End Select
           
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the datagridview again when the Filter changes 
    ''' Fills the datagridview for the First time
    ''' </summary>
    ''' <param name="dtgControl"></param>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As TorreVo.CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            ' Raised by the grid when its filter or paging changes; False is passed to
            ' CCLPaginacionRegistroInicial, unlike the first load.
            LoadDatos(False)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Al finalizar el Thread secundario actualiza los datos en los controles
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Runs on the UI thread once DoWork ends, whether DoWork succeeded or not.
        Try

            ' Binding an array of the inbound types; setting index 0 throws if the list is empty,
            ' which is caught and shown.
            CmbInboundType.DataSource = InbounTypes.ToArray()
            CmbInboundType.DisplayMember = "IBT_DESCRIPTION"
            CmbInboundType.ValueMember = "IBT_ID"
            CmbInboundType.SelectedIndex = 0
            ' LoadData then sets SelectedValue from the order, overriding the index-0 selection
            ' made just before.
            LoadData()

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally

            ' Runs even after a failure: focus goes to the order number, the controls are locked
            ' according to Order.IBO_STATE, and the wait cursor started in Load or StartWorker1 is
            ' cleared.
            TxtOrder.Focus()
            InvalidateControls()
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region

    Private Sub DgvOptions()
        Try

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#Region ""

    ''' <summary>
    ''' Actualizando los datos de los controles de la interfaz
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadData()
        ' Copies the header entity into the controls; it is called once, from the worker's
        ' completion handler.
        Try

            LblIdValue.Text = Order.IBO_ID
            TxtOrder.Text = Order.IBO_ORDER
            TxtOrder2.Text = Order.IBO_ORDER2
            txtPurchaseOrder.Text = Order.IBO_PURCHASE_ORDER
            txtInvoice.Text = Order.IBO_INVOICE

            ' Root id is nullable, so the text box is left untouched when the order has none.
            If Order.IBO_ROOT_ID IsNot Nothing Then
                TxtRootId.Text = Order.IBO_ROOT_ID
            End If

            ' A provider id of 0 means no provider is set. Otherwise the provider's name and NIT
            ' are shown, and its PRV_ID goes into LblNitValue.Tag, which Save reads back as the
            ' provider id.
            If Order.IBO_PROVIDER_ID <> 0 Then
                Dim itmProviders As TMT_PROVIDERS = Me.TmtProvidersDao.GetListByKey(Order.IBO_PROVIDER_ID)
                LblProvaiderValue.Text = itmProviders.PRV_NAME
                LblNitValue.Text = itmProviders.PRV_UID
                LblNitValue.Tag = itmProviders.PRV_ID
            End If

            CmbInboundType.SelectedValue = Order.IBO_INBOUNDTYPE_ID


            ' Dates are shown as dd/MM/yyyy, the day/month/year order that the date handlers and
            ' ValidateForm split on "/".
            TxtOrderDate.Text = Order.IBO_ORDER_DATE.ToString("dd/MM/yyyy")

            If Order.IBO_SERVICE_DATE IsNot Nothing Then
                TxtServiceDate.Text = Order.IBO_SERVICE_DATE.Value.ToString("dd/MM/yyyy")
            End If

            ' The state label is filled only when the code was loaded into States; an unknown code
            ' leaves the label unchanged.
            If States.ContainsKey(Order.IBO_STATE) Then
                LblStateValue.Text = States(Order.IBO_STATE)
            End If
            

            LblCreatedByValue.Text = Order.IBO_CREATED_BY
            LblCreatedOnValue.Text = Order.IBO_CREATED_ON
            TxtNote.Text = Order.IBO_NOTE

            DgvOptions()

            ' An unparsable IOL_QTY in any grid row makes CountQty rethrow, and the catch below
            ' shows it.
            CountQty()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Only state "PE" leaves the header fields and the grid editable. State "CO" also locks the
    ''' note and hides Save. Any other state locks the header fields and the grid but keeps the note
    ''' editable and Save visible.
    ''' </summary>
    Private Sub InvalidateControls()


        TxtOrder.ReadOnly = Not (Order.IBO_STATE = "PE")
        TxtOrder2.ReadOnly = Not (Order.IBO_STATE = "PE")
        CmbInboundType.Enabled = (Order.IBO_STATE = "PE")
        TxtOrderDate.ReadOnly = Not (Order.IBO_STATE = "PE")
        TxtServiceDate.ReadOnly = Not (Order.IBO_STATE = "PE")

        TxtNote.ReadOnly = (Order.IBO_STATE = "CO")
        BtnSave.Visible = (Not (Order.IBO_STATE = "CO"))

        CCLDatagridControl1.CCLDataGridView.ReadOnly = Not (Order.IBO_STATE = "PE")

    End Sub

    ''' <summary>
    ''' Texts come from the resource file given by My.Resources.langFile; the resource set is
    ''' disposed when the Using block ends.
    ''' </summary>
    Private Sub SetResources()

        Try
            Using c As New Resources.ResXResourceSet(My.Resources.langFile)
                Me.Text = c.GetString("TibInboundOrdersFrmLbl")

                If Action = Util.ActionForm.CREAR Then
                    LblTitle.Text = c.GetString("TibInboundOrdersTitleCreateLbl")
                Else
                    LblTitle.Text = c.GetString("TibInboundOrdersTitleEditLbl")
                End If
                BtnSave.Text = c.GetString("AppSaveBtn")
                BtnClose.Text = c.GetString("AppCloseBtn")

                LblId.Text = c.GetString("TibInboundOrdersIdLbl")
                LblOrder.Text = c.GetString("TibInboundOrdersOrderLbl")
                LblOrder2.Text = c.GetString("TibInboundOrdersOrder2Lbl")
                LblProvider.Text = c.GetString("TibInboundOrdersProviderLbl")
                LblNit.Text = c.GetString("TmtProvidersUidLbl")
                LblInboundType.Text = c.GetString("TibInboundOrdersInboundTypeLbl")
                LblOrderDate.Text = c.GetString("TibInboundOrdersOrderDateLbl")
                LblServiceDate.Text = c.GetString("TibInboundOrdersServiceDateLbl")
                LblState.Text = c.GetString("TibInboundOrdersStateLbl")
                LblCreatedBy.Text = c.GetString("AudCreatedByLbl")
                LblCreatedOn.Text = c.GetString("AudCreatedOnLbl")
                LblNote.Text = c.GetString("TibInboundOrdersNoteLbl")
                GrpHeader.Text = c.GetString("TibInboundOrdersHeaderGroupGrp")
                LblRootId.Text = c.GetString("AppDocumentoBaseLbl")
                LblPathMenu.Text = c.GetString("TibInboundOrdersPathMenuLbl")

            End Using

            ' These two captions are fixed strings rather than resource keys.
            lblPurchaseOrder.Text = "Orden de Compra No:"
            lblInvoice.Text = "Factura No:"

            ' Audit labels (created by and created on) are shown only when editing, since a new
            ' order has no audit values yet.
            LblCreatedBy.Visible = Action = Util.ActionForm.EDITAR
            LblCreatedByValue.Visible = Action = Util.ActionForm.EDITAR

            LblCreatedOn.Visible = Action = Util.ActionForm.EDITAR
            LblCreatedOnValue.Visible = Action = Util.ActionForm.EDITAR

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Setting the flag before Close makes the date boxes' Leave handlers, which fire as focus
    ''' moves during closing, skip their checks. Finally clears it even if Close throws.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Try

            boolValidandoFechas = True
            Me.Close()

        Finally
            boolValidandoFechas = False

        End Try

    End Sub

    ''' <summary>
    ''' Works in two phases. First it gathers every basic error into one message box and returns
    ''' False if there are any; then it runs step-by-step checks that stop at the first failure,
    ''' each with its own alert and focus change. It returns True only when every step passes.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim result As Boolean = True
        Dim message As String = ""
        Using rm As New Resources.ResXResourceSet(My.Resources.langFile)

            ' A blank or whitespace-only order number is an error.
            If TxtOrder.Text.Trim = String.Empty Then
                message &= rm.GetString("TibInboundOrdersOrderAlert") & vbLf
                result = False
            End If

            ' The combo's value is compared with "0" under late binding; a type whose IBT_ID is 0
            ' is rejected.
            If CmbInboundType.SelectedValue = "0" Then
                message &= rm.GetString("TibInboundOrdersInboundTypeAlert") & vbLf
                result = False
            End If

            ' CTypeDateString returns Nothing when the text is not a date, and that marks the
            ' order date as missing.
            If Util.CTypeDateString(TxtOrderDate.Text, Nothing) Is Nothing Then
                message &= rm.GetString("TibInboundOrdersOrderDateAlert") & vbLf
                result = False
            End If

            ' The order check runs only when both dates parse. A service date earlier than the
            ' order date is an error: an order date one day after the service date adds the
            ' message.
            If (Not (Util.CTypeDateString(TxtOrderDate.Text, Nothing) Is Nothing)) AndAlso (Not (Util.CTypeDateString(TxtServiceDate.Text, Nothing) Is Nothing)) Then
                If Util.CTypeDate(TxtOrderDate.Text, Nothing) > Util.CTypeDate(TxtServiceDate.Text, Nothing) Then
                    message &= rm.GetString("TibInboundOrdersServiceDateAlert") & vbLf
                    result = False
                End If
            End If


            ' Each grid row whose IOL_QTY equals 0 adds a line carrying its 1-based position: the
            ' third row adds a message ending in "3)".
            For Each Row As DataGridViewRow In Me.CCLDatagridControl1.CCLDataGridView.Rows
                If Row.Cells("IOL_QTY").Value = 0 Then
                    message &= rm.GetString("TibInboundOrdersItemQtyAlert") & (Row.Index + 1) & ")" & vbLf
                    result = False
                End If
            Next

            If Not result Then
                MessageBox.Show(message, rm.GetString("TibInboundOrdersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Return False
            End If

            Dim aNow As Integer = 0
            Dim amNow As Integer = 0
            Dim anNow As Integer = 0


            ' The date text must split on "/" into at least three parts. Shorter text makes the
            ' index throw, and BtnSave_Click's catch shows the error.
            If Not IsNumeric(TxtOrderDate.Text.Split("/")(0)) Then
                MessageBox.Show("Es necesario ingresar una fecha de pedido valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                TxtOrderDate.Focus()
                Return False
            End If

            If Not IsNumeric(TxtOrderDate.Text.Split("/")(1)) Then
                MessageBox.Show("Es necesario ingresar una fecha de pedido valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                TxtOrderDate.Focus()
                Return False
            End If

            If Not IsNumeric(TxtOrderDate.Text.Split("/")(2)) Then
                MessageBox.Show("Es necesario ingresar una fecha de pedido valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                TxtOrderDate.Focus()
                Return False
            End If

            ' Each part is converted to Integer implicitly; the IsNumeric checks above guard these
            ' conversions.
            aNow = TxtOrderDate.Text.Split("/")(0)
            amNow = TxtOrderDate.Text.Split("/")(1)
            anNow = TxtOrderDate.Text.Split("/")(2)


            ' Util.ValidarFecha receives the day, the month and the year, in that order.
            If Not Util.ValidarFecha(aNow, amNow, anNow) Then
                MessageBox.Show("Es necesario ingresar una fecha de pedido valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                TxtOrderDate.Focus()
                Return False
            End If

            'valida la fecha de servicio.
            If Not IsNumeric(TxtServiceDate.Text.Split("/")(0)) Then
                ' In this phase the service date is required and must be a valid date, whereas the
                ' first phase only compared it with the order date when it was present.
                MessageBox.Show("Es necesario ingresar una fecha de servicio valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                TxtServiceDate.Focus()
                Return False
            End If

            If Not IsNumeric(TxtServiceDate.Text.Split("/")(1)) Then
                MessageBox.Show("Es necesario ingresar una fecha de servicio valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                TxtServiceDate.Focus()
                Return False
            End If

            If Not IsNumeric(TxtServiceDate.Text.Split("/")(2)) Then
                MessageBox.Show("Es necesario ingresar una fecha de servicio valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                TxtServiceDate.Focus()
                Return False
            End If

            ' result is always True here, because the False case already returned after the first
            ' message box.
            If result Then
                aNow = TxtServiceDate.Text.Split("/")(0)
                amNow = TxtServiceDate.Text.Split("/")(1)
                anNow = TxtServiceDate.Text.Split("/")(2)
            End If

            If Not Util.ValidarFecha(aNow, amNow, anNow) Then
                MessageBox.Show("Es necesario ingresar una fecha de vencimiento valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                TxtServiceDate.Focus()
                Return False
            End If


            ' The provider is required. The label is set only by LoadData or by a pick in the
            ' provider finder, and it is cleared by the remove button.
            If LblProvaiderValue.Text = "" Then
                MessageBox.Show("Es necesario ingresar el proveedor", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                LblProvaiderValue.Focus()
                Return False
            End If

            ' Every data row the grid holds is checked against the inbound type's required fields;
            ' the first failing row stops validation.
            For Each Row As DataRow In CCLDatagridControl1.CCLDatos.Datos
                If Not ValidarItem(Row) Then
                    Return False
                End If
            Next


        End Using
        Return True
    End Function

    ''' <summary>
    ''' Funcion para validar que el item se encuentra parametrizado para manejar los mismos datos al Recibo
    ''' </summary>
    ''' <param name="Row"></param>
    ''' <returns></returns>
    Private Function ValidarItem(ByVal Row As DataRow) As Boolean
        ' Requires a line field only when both the selected inbound type and the item itself flag
        ' it "Y". The inbound type is fetched once per call, and so once per grid row.
        Dim itmInboundTypes As TMT_INBOUND_TYPES = Me.TmtInboundTypesDao.GetCList3(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, CmbInboundType.SelectedValue)

        Dim LoteEsObligatorio As Boolean = False
        Dim FechaDeVencimientoEsObligatoria As Boolean = False
        Dim FechaDeCreacionEsObligatoria As Boolean = False
        Dim SerialEsObligatorio As Boolean = False

        Dim entryItem As DictionaryEntry

        ' The SKU is used only in the alert text.
        Dim Sku = Row("MAI_SKU").ToString()

        Try

            ' Each map entry is scanned, and the one whose key matches the line's item id as a
            ' string is used; lines with no entry pass with no checks.
            For Each item As DictionaryEntry In htMaterial
                entryItem = item
                If entryItem.Key = Row("IOL_ITEM_ID").ToString() Then
                    Dim strArr() As String

                    ' The parts come in the order lot; expiry; created; serial, as CCLAgregarClick
                    ' writes them: with IBT_LOT "Y" and an entry of "Y;N;N;N", only the lot is
                    ' required.
                    strArr = entryItem.Value.ToString().Split(";")

                    If itmInboundTypes.IBT_LOT = "Y" Then
                        If strArr(0) = "Y" Then
                            LoteEsObligatorio = True
                            ' A DBNull value and an empty string are both rejected with the same
                            ' alert.
                            If Row.IsNull("IOL_LOT") Then
                                MessageBox.Show("Es necesario ingresar el lote para el material " & Sku & " ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                                Return False
                            ElseIf String.IsNullOrEmpty(Row("IOL_LOT").ToString()) Then
                                MessageBox.Show("Es necesario ingresar el lote para el material " & Sku & " ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                                Return False
                            End If
                        End If
                    End If


                    ' The expiry date follows the same rule, using the second flag.
                    If itmInboundTypes.IBT_EXPIRY_DATE = "Y" Then
                        If strArr(1) = "Y" Then
                            FechaDeVencimientoEsObligatoria = True
                            If Row.IsNull("IOL_EXPIRY_DATE") Then
                                MessageBox.Show("Es necesario ingresar la fecha de vencimiento para el material " & Sku & " ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                                Return False
                            ElseIf String.IsNullOrEmpty(Row("IOL_EXPIRY_DATE").ToString()) Then
                                MessageBox.Show("Es necesario ingresar la fecha de vencimiento para el material " & Sku & " ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                                Return False
                            End If
                        End If
                    End If

                    ' The created date uses the third flag.
                    If itmInboundTypes.IBT_CREATED_DATE = "Y" Then
                        If strArr(2) = "Y" Then
                            FechaDeCreacionEsObligatoria = True
                            If Row.IsNull("IOL_CREATED_DATE") Then
                                MessageBox.Show("Es necesario ingresar la fecha de creación para el material " & Sku & " ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                                Return False
                            ElseIf String.IsNullOrEmpty(Row("IOL_CREATED_DATE").ToString()) Then
                                MessageBox.Show("Es necesario ingresar la fecha de creación para el material " & Sku & " ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                                Return False
                            End If
                        End If
                    End If

                    ' The serial uses the fourth flag.
                    If itmInboundTypes.IBT_SERIAL = "Y" Then
                        If strArr(3) = "Y" Then
                            SerialEsObligatorio = True
                            If Row.IsNull("IOL_SERIAL") Then
                                MessageBox.Show("Es necesario ingresar el serial para el material " & Sku & " ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                                Return False
                            ElseIf String.IsNullOrEmpty(Row("IOL_SERIAL").ToString()) Then
                                MessageBox.Show("Es necesario ingresar el serial para el material " & Sku & " ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                                Return False
                            End If
                        End If
                    End If
                End If
            Next
           
        Catch ex As Exception
            ' Exceptions go back to ValidateForm and from there to BtnSave_Click, which shows
            ' them.
            Throw ex

        End Try
        Return True
    End Function


    ''' <summary>
    ''' Guarda los datos Ingresados a la base de datos 
    ''' </summary>
    Private Sub Save()
        ' Copies the controls into Order, inserts or updates it, then commits through the shared
        ' context. Any exception is rethrown to BtnSave_Click, so the form stays open on failure.
        Try
            Order.IBO_OWNER_ID = ctx.Owner.OWN_ID
            Order.IBO_DEPOT_ID = ctx.Depot.DPT_ID
            Order.IBO_ORDER = TxtOrder.Text
            ' The provider id is read back from the Tag set by LoadData or by the provider finder.
            Order.IBO_PROVIDER_ID = LblNitValue.Tag
            Order.IBO_INBOUNDTYPE_ID = CmbInboundType.SelectedValue
            ' Both dates are parsed again from the text. ValidateForm has already required them to
            ' be valid by this point.
            Order.IBO_ORDER_DATE = Util.CTypeDateString(TxtOrderDate.Text, Nothing)
            Order.IBO_SERVICE_DATE = Util.CTypeDateString(TxtServiceDate.Text, Nothing)
            Order.IBO_NOTE = TxtNote.Text
            Order.IBO_ORDER2 = TxtOrder2.Text
            Order.IBO_INVOICE = txtInvoice.Text
            Order.IBO_PURCHASE_ORDER = txtPurchaseOrder.Text
            ' The root id is written only when non-blank, so clearing the box keeps the previous
            ' value. Non-numeric text makes CLng throw.
            If Not String.IsNullOrEmpty(TxtRootId.Text.Trim) Then
                Order.IBO_ROOT_ID = CLng(TxtRootId.Text.Trim)
            End If


            ' Create and Update each return the entity that becomes the new Order.
            Select Case Action
                Case Util.ActionForm.CREAR
                    Order = Me.TibInboundOrdersDao.Create(Order, ctx.UserName)
                Case Util.ActionForm.EDITAR
                    Order = Me.TibInboundOrdersDao.Update(Order, ctx.UserName)
            End Select
            ' One commit for everything tracked by Context, including line entities changed in
            ' CCLCeldaModificada since the form opened.
            Context.SaveChanges()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        Try
            ' Order of steps: validate, confirm, save, report, then close with OK. Answering No
            ' leaves the form open with nothing saved.
            If ValidateForm() Then
                Using c As New Resources.ResXResourceSet(My.Resources.langFile)
                    ' IIf evaluates both GetString calls and picks the create or the edit
                    ' confirmation text.
                    Dim Msg As String = IIf(Action = Util.ActionForm.CREAR, c.GetString("TibInboundOrdersMsgBoxConfirm1Alert"), c.GetString("TibInboundOrdersMsgBoxConfirm2Alert"))
                    If MessageBox.Show(Msg, c.GetString("TibInboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                        Save()

                        Select Case Action
                            Case Util.ActionForm.CREAR
                                MessageBox.Show(c.GetString("TibInboundOrdersCreatedAlert"), c.GetString("TibInboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                            Case Util.ActionForm.EDITAR
                                MessageBox.Show(c.GetString("TibInboundOrdersEditedAlert"), c.GetString("TibInboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End Select
                        ' Setting OK tells the caller that a save happened.
                        DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
                End Using
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Parses every grid row's IOL_QTY as a Decimal. A cell that does not parse throws, and the
    ''' rethrow sends the error to the caller's catch.
    ''' </summary>
    Private Sub CountQty()
        Try
            Dim qty As Decimal = 0
            For Each s As DataGridViewRow In CCLDatagridControl1.CCLDataGridView.Rows

                qty += Decimal.Parse(s.Cells("IOL_QTY").Value)

            Next
        Catch ex As Exception
            Throw

        End Try
    End Sub


    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
        Using c As New Resources.ResXResourceSet(My.Resources.langFile)
            MessageBox.Show(c.GetString("TibInboundDgvNumberError"), "Alert", MessageBoxButtons.OK)
            e.Cancel = False
        End Using
    End Sub

#Region "EventosDataGridControl"

    ''' <summary>
    ''' Para cargar los botones personalizados al control
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados

        Try
            ' Adds a parent "Imprimir" drop-down and a child whose internal name CCLClickBotones
            ' matches to print labels.
            If _InboundOrdersPrintLabels Then
                CCLDatagridControl1.AgregarBotonDesplegable("Imprimir", "Imprimir", My.Resources.TlsPrint_Image)
                CCLDatagridControl1.AgregarBotonDesplegable("Imprimir", "ImprimirEtiquetasOrden", "Imprimir Etiquetas", Nothing)
            End If

            ' The scan button is added only when editing; its handler takes the order id from
            ' LblIdValue.
            Select Case Action
                Case Util.ActionForm.CREAR

                Case Util.ActionForm.EDITAR
                    CCLDatagridControl1.AgregarBoton("Escanear", "Escanear", My.Resources.exporttofile, True)
            End Select
           
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas

        Try
            Using c As New Resources.ResXResourceSet(My.Resources.langFile)

                ' Column names match the properties of VIB_INBOUND_ORDERLINES_VO1 and the names
                ' read by the edit, validation and print code. The columns given False as the
                ' third and the sixth argument are exactly the ones CCLCeldaModificada handles.
                CCLDatagridControl1.AgregarColumnas("IOL_ID", "IOL_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextoNormal, True, False, True, TorreVo.Controls.TipoOrden.Ninguno, True, False, 100, TorreVo.Controls.TipoDeLetra.Normal)
                CCLDatagridControl1.AgregarColumnas("IOL_ITEM_ID", "IOL_ITEM_ID", True, GetType(Long), TorreVo.Controls.TipoCampoDataGridView.TextoNormal, True, False, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 100, TorreVo.Controls.TipoDeLetra.Normal)

                CCLDatagridControl1.AgregarColumnas("MAI_SKU", c.GetString("TmtItemsSkuLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextoNormal, True, True, True, TorreVo.Controls.TipoOrden.Ninguno, True, False, 100, TorreVo.Controls.TipoDeLetra.Normal)
                CCLDatagridControl1.AgregarColumnas("MAI_DESCRIPTION", c.GetString("TmtItemsDescriptionLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextoNormal, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 320, TorreVo.Controls.TipoDeLetra.Normal)
                CCLDatagridControl1.AgregarColumnas("IOL_QTY", c.GetString("AppQtyLbl"), False, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextoNormal, False, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 110, TorreVo.Controls.TipoDeLetra.Normal)
                CCLDatagridControl1.AgregarColumnas("IOL_QTY_CS", c.GetString("AppQtyCsLbl"), True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextoNormal, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 110, TorreVo.Controls.TipoDeLetra.Normal)
                CCLDatagridControl1.AgregarColumnas("IOL_QTY_RECEIVED", c.GetString("AppQtyReceivedLbl"), True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextoNormal, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 110, TorreVo.Controls.TipoDeLetra.Normal)
                CCLDatagridControl1.AgregarColumnas("IOL_QTY_RECEIVED_CS", c.GetString("AppQtyReceivedCsLbl"), True, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextoNormal, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 110, TorreVo.Controls.TipoDeLetra.Normal)
                CCLDatagridControl1.AgregarColumnas("UOM_DESCRIPTION", c.GetString("TibInboundOrderLinesUomLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextoNormal, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 120, TorreVo.Controls.TipoDeLetra.Normal)
                CCLDatagridControl1.AgregarColumnas("IOL_PACKAGING", c.GetString("AppPackaginLbl"), True, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextoNormal, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 120, TorreVo.Controls.TipoDeLetra.Normal)

                CCLDatagridControl1.AgregarColumnas("IOL_TAXES", c.GetString("TibInboundOrderLinesTaxesLbl"), False, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextoNormal, False, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 100, TorreVo.Controls.TipoDeLetra.Normal)
                CCLDatagridControl1.AgregarColumnas("IOL_PRICE", c.GetString("TibInboundOrderLinesPriceLbl"), False, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextoNormal, False, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 100, TorreVo.Controls.TipoDeLetra.Normal)
                CCLDatagridControl1.AgregarColumnas("IOL_PRICETAX", c.GetString("TibInboundOrderLinesPriceTaxeLbl"), False, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextoNormal, False, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 100, TorreVo.Controls.TipoDeLetra.Normal)
                CCLDatagridControl1.AgregarColumnas("IOL_LOT", c.GetString("AppLotLbl"), False, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextoNormal, False, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 100, TorreVo.Controls.TipoDeLetra.Normal)
                ' The two date columns use the dd/MM/yyyy format, the same as the header date
                ' boxes.
                CCLDatagridControl1.AgregarColumnas("IOL_CREATED_DATE", c.GetString("TibInboundOrderLines_IOL_CREATED_DATE_Lbl"), False, GetType(DateTime), TorreVo.Controls.TipoCampoDataGridView.TextoNormal, False, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 160, TorreVo.Controls.TipoDeLetra.Normal, , , , , , "dd/MM/yyyy")
                CCLDatagridControl1.AgregarColumnas("IOL_EXPIRY_DATE", c.GetString("TibInboundOrderLines_IOL_EXPIRY_DATE_Lbl"), False, GetType(DateTime), TorreVo.Controls.TipoCampoDataGridView.TextoNormal, False, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 160, TorreVo.Controls.TipoDeLetra.Normal, , , , , , "dd/MM/yyyy")
                CCLDatagridControl1.AgregarColumnas("IOL_SERIAL", c.GetString("TibInboundOrderLines_IOL_SERIAL_Lbl"), False, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextoNormal, False, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 100, TorreVo.Controls.TipoDeLetra.Normal)
                CCLDatagridControl1.AgregarColumnas("IOL_WEIGHT", "Peso", False, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextoNormal, False, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 100, TorreVo.Controls.TipoDeLetra.Normal)
                CCLDatagridControl1.AgregarColumnas("IOL_VALUE", c.GetString("AppReference1Lbl"), False, GetType(Decimal), TorreVo.Controls.TipoCampoDataGridView.TextoNormal, False, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 90, TorreVo.Controls.TipoDeLetra.Normal)
                CCLDatagridControl1.AgregarColumnas("IOL_REFERENCE", c.GetString("AppReference2Lbl"), False, GetType(String), TorreVo.Controls.TipoCampoDataGridView.TextoNormal, False, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 100, TorreVo.Controls.TipoDeLetra.Normal)

            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Para consultar y cargar los datos 
    ''' </summary>
    ''' <param name="Initialize"></param>
    ''' <remarks></remarks>
    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Try
            ' Loads one page of the order's lines, using the grid's start row, page size and
            ' ordering, together with the total line count for the pager.
            CCLDatagridControl1.DataSource(ServiceInbound.TibInboundOrderLinesGetListVO1(Order.IBO_ID, CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento("")), ServiceInbound.TibInboundOrderLinesGetListVO1Count(Order.IBO_ID))
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' The interface requires this member; the body has no statements.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick items, inserts one order line per item right away through the DAO, and
    ''' rebinds the grid to Items. The dialog's ShowDialog returns the picked list, which is used
    ''' only when it has entries and the dialog's result is OK.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLAgregarClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CCLDatagridControl1.CCLAgregarClick
        Try

            Dim SearchMaterialsCloseForm As FindTmtItemsForm = New FindTmtItemsForm(ctx, ctx.Owner.OWN_ID)
            Dim Result As List(Of VMT_ITEMS_VO1) = SearchMaterialsCloseForm.ShowDialog()
            If Not Result Is Nothing AndAlso Result.Count > 0 AndAlso SearchMaterialsCloseForm.DialogResult = Windows.Forms.DialogResult.OK Then
                For Each itmItem As VMT_ITEMS_VO1 In Result

                    ' Items may still be Nothing if DoWork failed before assigning it.
                    If Items Is Nothing Then Items = New List(Of VIB_INBOUND_ORDERLINES_VO1)

                    Dim InboundOrderLine As New TIB_INBOUND_ORDERLINES()
                    InboundOrderLine.IOL_INORDER_ID = Order.IBO_ID
                    InboundOrderLine.IOL_ITEM_ID = itmItem.MAI_ID

                    ' Quantity defaults to the item's available quantity, or 0 when none. Cases
                    ' are the quantity divided by the packaging and rounded to 6 places: 10 units
                    ' with a packaging of 3 gives 3.333333. A packaging of 0 throws a division
                    ' error, which the catch shows.
                    If itmItem.MAI_QTY_AVAILABLE Is Nothing Then
                        InboundOrderLine.IOL_QTY = 0
                    Else
                        InboundOrderLine.IOL_QTY = itmItem.MAI_QTY_AVAILABLE
                        Dim _Qty = CType(InboundOrderLine.IOL_QTY, Decimal)
                        Dim _Division As Decimal = _Qty / itmItem.MAI_PACKAGING
                        Dim _DivisionRound As Decimal = Math.Round(_Division, 6)
                        InboundOrderLine.IOL_QTY_CS = _DivisionRound
                    End If

                    ' New lines are created with state "A", a value of 0 and an empty reference.
                    InboundOrderLine.IOL_STATE = "A"
                    InboundOrderLine.IOL_UOM_ID = itmItem.MAI_UOM_HANDLING_ID
                    InboundOrderLine.IOL_VALUE = 0
                    InboundOrderLine.IOL_PACKAGING = itmItem.MAI_PACKAGING
                    InboundOrderLine.IOL_REFERENCE = ""

                    ' The line entity is inserted through the DAO; the view row below takes IOL_ID
                    ' from that entity after the call.
                    Me.TibInboundOrderLinesDao.Create(InboundOrderLine, ctx.UserName)

                    ' The grid row is a copy built from the picked item, with the same quantity
                    ' and case calculation as the entity above.
                    Dim Item As New VIB_INBOUND_ORDERLINES_VO1
                    Item.IOL_ID = InboundOrderLine.IOL_ID
                    Item.IOL_ITEM_ID = itmItem.MAI_ID
                    Item.IOL_UOM_ID = itmItem.MAI_UOM_HANDLING_ID
                    Item.MAI_SKU = itmItem.MAI_SKU
                    Item.MAI_DESCRIPTION = itmItem.MAI_DESCRIPTION
                    Item.UOM_DESCRIPTION = itmItem.UOM_NAME_HANDLING
                    Item.IOL_PACKAGING = itmItem.MAI_PACKAGING


                    If itmItem.MAI_QTY_AVAILABLE Is Nothing Then
                        Item.IOL_QTY = 0
                    Else
                        Item.IOL_QTY = itmItem.MAI_QTY_AVAILABLE
                        Dim _Qty = CType(Item.IOL_QTY, Decimal)
                        Dim _Division As Decimal = _Qty / itmItem.MAI_PACKAGING
                        Dim _DivisionRound As Decimal = Math.Round(_Division, 6)
                        Item.IOL_QTY_CS = _DivisionRound
                    End If

                   
                    Items.Add(Item)

                    ' Only the first pick of an item records its flags; later picks of the same
                    ' item id keep the existing entry.
                    If Not htMaterial.ContainsKey(itmItem.MAI_ID) Then
                        htMaterial.Add(itmItem.MAI_ID, "" & itmItem.MAI_LOT & ";" & itmItem.MAI_EXPIRY_DATE & ";" & itmItem.MAI_CREATED_DATE & ";" & itmItem.MAI_SERIAL_NUMBER & "")
                    End If


                Next

                ' The grid is rebound to the whole Items list, not to a page from the service.
                Me.CCLDatagridControl1.DataSource(Items, Items.Count)

                DgvOptions()
            End If

        Catch ex As Exception
            ' Resetting the result keeps the form from closing because of the add dialog's
            ' outcome.
            DialogResult = Windows.Forms.DialogResult.None
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after the grid finishes its own background load. It sets the currency format "C" on the
    ''' price and tax columns, highlights the editable quantity column, and moves the current cell
    ''' to the last row's quantity.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLBackgroundWorkerRunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles CCLDatagridControl1.CCLBackgroundWorkerRunWorkerCompleted
        Try
            Me.CCLDatagridControl1.CCLDataGridView.Columns("IOL_TAXES").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.CCLDatagridControl1.CCLDataGridView.Columns("IOL_TAXES").DefaultCellStyle.Format = "C"

            Me.CCLDatagridControl1.CCLDataGridView.Columns("IOL_PRICE").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.CCLDatagridControl1.CCLDataGridView.Columns("IOL_PRICE").DefaultCellStyle.Format = "C"

            Me.CCLDatagridControl1.CCLDataGridView.Columns("IOL_PRICETAX").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.CCLDatagridControl1.CCLDataGridView.Columns("IOL_PRICETAX").DefaultCellStyle.Format = "C"

            Me.CCLDatagridControl1.CCLDataGridView.Columns("IOL_QTY").DefaultCellStyle.BackColor = Color.PaleGoldenrod

            ' Skipped when the grid is empty, since there is no last row to select.
            If Me.CCLDatagridControl1.CCLDataGridView.Rows.Count > 0 Then
                Me.CCLDatagridControl1.CCLDataGridView.CurrentCell = Me.CCLDatagridControl1.CCLDataGridView.Rows(Me.CCLDatagridControl1.CCLDataGridView.Rows.Count - 1).Cells("IOL_QTY")
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applies one edited cell to two places: the matching entry in Items, and the line entity
    ''' tracked by Context. Only the entity is written to the database, at Save's SaveChanges;
    ''' closing without saving leaves the edits in the context only.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLCeldaModificada(ByVal Row As System.Data.DataRow, ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs, ByVal RowState As System.Data.DataRowState, ByVal NombreColumna As String, ByVal TipoAccesoDatos As TorreVo.CCLDatagridControl.TipoDeAccesoADatos, ByRef CeldaConError As Boolean, ByRef MensajeError As String) Handles CCLDatagridControl1.CCLCeldaModificada
        Try

            ' Header and row-header clicks report index -1 and are ignored, but CountQty still
            ' runs at the end.
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then

                ' The entity is found by IOL_ID in the shared context. A line it cannot find
                ' leaves ent as Nothing, and the property reads below throw into the catch.
                Dim ent As TIB_INBOUND_ORDERLINES = Context.TIB_INBOUND_ORDERLINES.Find(CLng(Row("IOL_ID")))

                ' The cell's value is taken as text; an empty (Nothing) cell throws on ToString.
                Dim CellValue As String = CCLDatagridControl1.CCLDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()

                ' Taxes and Price are read from the entity before it changes, so the total pairs
                ' the new value with the other stored part: stored taxes of 2 and a price edited
                ' to 10 give 12 in IOL_PRICETAX.
                Dim Taxes As Decimal = 0
                If ent.IOL_TAXES IsNot Nothing Then Taxes = CType(ent.IOL_TAXES, Decimal)
                Dim Price As Decimal = 0
                If ent.IOL_PRICE IsNot Nothing Then Price = CType(ent.IOL_PRICE, Decimal)


                ' Every Items entry with this IOL_ID receives the same change as the entity below.
                For indice As Integer = 0 To Items.Count - 1
                    If Items(indice).IOL_ID = CLng(Row("IOL_ID")) Then
                        Select Case e.ColumnIndex
                            Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_QTY").Index
                                ' Negative quantities are ignored. Cases are recalculated only
                                ' when the packaging is above 0: 7 units with a packaging of 2
                                ' gives 3.5, which is also written to the IOL_QTY_CS cell.
                                If CDbl(CellValue) >= 0 Then
                                    Items(indice).IOL_QTY = CellValue
                                    Dim QtyAvailable As Decimal = 0
                                    If ent.IOL_PACKAGING > QtyAvailable Then
                                        Dim _Qty As Double = CDbl(CellValue)
                                        Dim _DftItemPackaging As Double = Convert.ToDouble(ent.IOL_PACKAGING)
                                        Dim _Division As Double = _Qty / _DftItemPackaging
                                        Dim _DivisionDecimal = CType(_Division, Decimal)
                                        Dim _DivisionRound As Decimal = Math.Round(_DivisionDecimal, 6)

                                        Items(indice).IOL_QTY_CS = _DivisionRound
                                        CCLDatagridControl1.CCLDataGridView.Rows(e.RowIndex).Cells("IOL_QTY_CS").Value = Items(indice).IOL_QTY_CS
                                    End If

                                End If
                            Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_PRICE").Index
                                Items(indice).IOL_PRICE = CType(CellValue, Decimal)
                                CCLDatagridControl1.CCLDataGridView.Rows(e.RowIndex).Cells("IOL_PRICETAX").Value = Decimal.Add(Taxes, Decimal.Parse(CellValue))
                            Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_TAXES").Index
                                Items(indice).IOL_TAXES = CType(CellValue, Decimal)
                                CCLDatagridControl1.CCLDataGridView.Rows(e.RowIndex).Cells("IOL_PRICETAX").Value = Decimal.Add(Decimal.Parse(CellValue), Price)
                            Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_PRICETAX").Index
                                Items(indice).IOL_PRICETAX = CType(CellValue, Decimal)
                            Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_VALUE").Index
                                Items(indice).IOL_VALUE = CType(CellValue, Decimal)
                            Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_REFERENCE").Index
                                Items(indice).IOL_REFERENCE = CellValue
                            Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_LOT").Index
                                Items(indice).IOL_LOT = CellValue
                            Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_CREATED_DATE").Index
                                Items(indice).IOL_CREATED_DATE = CType(CellValue, DateTime)
                            Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_EXPIRY_DATE").Index
                                Items(indice).IOL_EXPIRY_DATE = CType(CellValue, DateTime)
                            Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_SERIAL").Index
                                Items(indice).IOL_SERIAL = CellValue
                            Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_WEIGHT").Index
                                Items(indice).IOL_WEIGHT = CType(CellValue, Decimal)
                        End Select

                        ' The view object is marked Unchanged in the context, so SaveChanges
                        ' writes nothing for it; only the table entity carries the edit to the
                        ' database.
                        Me.Context.Entry(Of VIB_INBOUND_ORDERLINES_VO1)(Items(indice)).State = Data.EntityState.Unchanged
                    End If
                Next


                ' The same column dispatch as above, applied to the tracked table entity; a date
                ' column whose text does not convert throws into the catch.
                Select Case e.ColumnIndex
                    Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_QTY").Index
                        If CDbl(CellValue) >= 0 Then
                            ent.IOL_QTY = CellValue
                            Dim QtyAvailable As Decimal = 0
                            If ent.IOL_PACKAGING > QtyAvailable Then
                                Dim _Qty As Double = CDbl(CellValue)
                                Dim _DftItemPackaging As Double = Convert.ToDouble(ent.IOL_PACKAGING)
                                Dim _Division As Double = _Qty / _DftItemPackaging
                                Dim _DivisionDecimal = CType(_Division, Decimal)
                                Dim _DivisionRound As Decimal = Math.Round(_DivisionDecimal, 6)

                                ent.IOL_QTY_CS = _DivisionRound
                                CCLDatagridControl1.CCLDataGridView.Rows(e.RowIndex).Cells("IOL_QTY_CS").Value = ent.IOL_QTY_CS
                            End If
                        End If
                    Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_PRICE").Index
                        ent.IOL_PRICE = CType(CellValue, Decimal)
                        CCLDatagridControl1.CCLDataGridView.Rows(e.RowIndex).Cells("IOL_PRICETAX").Value = Decimal.Add(Taxes, Decimal.Parse(CellValue))
                    Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_TAXES").Index
                        ent.IOL_TAXES = CType(CellValue, Decimal)
                        CCLDatagridControl1.CCLDataGridView.Rows(e.RowIndex).Cells("IOL_PRICETAX").Value = Decimal.Add(Decimal.Parse(CellValue), Price)
                    Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_PRICETAX").Index
                        ent.IOL_PRICETAX = CType(CellValue, Decimal)
                    Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_VALUE").Index
                        ent.IOL_VALUE = CType(CellValue, Decimal)
                    Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_REFERENCE").Index
                        ent.IOL_REFERENCE = CellValue
                    Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_LOT").Index
                        ent.IOL_LOT = CellValue
                    Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_CREATED_DATE").Index
                        ent.IOL_CREATED_DATE = CType(CellValue, Date)
                    Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_EXPIRY_DATE").Index
                        ent.IOL_EXPIRY_DATE = CType(CellValue, Date)
                    Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_SERIAL").Index
                        ent.IOL_SERIAL = CellValue
                    Case CCLDatagridControl1.CCLDataGridView.Columns("IOL_WEIGHT").Index
                        ent.IOL_WEIGHT = CType(CellValue, Decimal)

                End Select

            End If

            CountQty()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Deleting asks for confirmation, with No as the default button.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLEliminarFila(ByVal Row As System.Data.DataRow, ByVal CurrentCell As System.Windows.Forms.DataGridViewCell) Handles CCLDatagridControl1.CCLEliminarFila
        Try
            If TorreVo.CCLUtilidades.Confirmacion("Esta seguro que desea eliminar el registro seleccionado", MessageBoxDefaultButton.Button2) Then

                ' The line is looked up in the view set by IOL_ID. Only a line found there is
                ' deleted through the DAO; otherwise just the grid row is removed.
                Dim ent As VIB_INBOUND_ORDERLINES_VO1 = Context.VIB_INBOUND_ORDERLINES_VO1.Find(CLng(Row("IOL_ID")))
                If Not ent Is Nothing Then
                    Me.TibInboundOrderLinesDao.Delete(Row("IOL_ID"), ctx.UserName)
                End If

                ' Iterates backwards so that removing an entry does not shift the indices still to
                ' be visited.
                For indice As Integer = Items.Count - 1 To 0 Step -1
                    If Items(indice).IOL_ID = CLng(Row("IOL_ID")) Then
                        Items.Remove(Items(indice))
                    End If
                Next

                ' A line that was not found is dropped from the grid directly; after a real
                ' delete, the grid is rebound to the trimmed Items list.
                If ent Is Nothing Then
                    CCLDatagridControl1.EliminarRegistroActual()
                Else
                    CCLDatagridControl1.DataSource(Items, Items.Count)
                End If

                DgvOptions()
                CountQty()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Checks the order date while it is typed. Editing keys and Return are ignored, and the check
    ''' runs only when the text length is 2, 5 or 10. The flag stays set throughout, so a Leave
    ''' raised while the alert has focus is skipped.
    ''' </summary>
    Private Sub TxtOrderDate_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtOrderDate.KeyUp
        Try
            boolValidandoFechas = True
            If (Not (e.KeyCode = System.Windows.Forms.Keys.Back)) And (Not (e.KeyCode = System.Windows.Forms.Keys.Left)) And (Not (e.KeyCode = System.Windows.Forms.Keys.Right)) And Not (e.KeyCode = System.Windows.Forms.Keys.Return) Then
                If TxtOrderDate.Text.Length = 2 Or TxtOrderDate.Text.Length = 5 Or TxtOrderDate.Text.Length = 10 Then
                    ' The scratch fields are shared with the other date handlers, so they are
                    ' reset before each parse.
                    numDia = 0
                    numMes = 0
                    numAnio = 0
                    'numero de dia
                    If TxtOrderDate.Text.Split("/").Length > 0 Then
                        ' Text with no "/" has a single part, so reading part 1 throws and the
                        ' catch shows the invalid-date alert.
                        If TxtOrderDate.Text.Split("/")(0) IsNot Nothing Then
                            If Not String.IsNullOrEmpty(TxtOrderDate.Text.Split("/")(0)) Then
                                numDia = TxtOrderDate.Text.Split("/")(0)
                            End If
                        End If

                        'numero del mes
                        If TxtOrderDate.Text.Split("/")(1) IsNot Nothing Then
                            If Not String.IsNullOrEmpty(TxtOrderDate.Text.Split("/")(1)) Then
                                numMes = TxtOrderDate.Text.Split("/")(1)
                            End If
                        End If

                        'numero de año
                        If TxtOrderDate.Text.Split("/").Length > 2 Then
                            If Not String.IsNullOrEmpty(TxtOrderDate.Text.Split("/")(2)) Then
                                If TxtOrderDate.Text.Split("/")(2) IsNot Nothing Then
                                    numAnio = TxtOrderDate.Text.Split("/")(2)
                                End If

                            End If
                        End If

                        ' The full date is checked only once day, month and year are all nonzero,
                        ' so partly typed text passes quietly.
                        If (numDia <> 0) And (numMes <> 0) And (numAnio <> 0) Then
                            If Not Util.ValidarFecha(numDia, numMes, numAnio) Then
                                MessageBox.Show("Es necesario ingresar una fecha de pedido valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                TxtOrderDate.Focus()
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Es necesario ingresar una fecha de pedido valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            TxtOrderDate.Focus()
            Exit Sub
        Finally

            ' Cleared even after an early Exit Sub, because Finally always runs.
            boolValidandoFechas = False
        End Try
    End Sub

    ''' <summary>
    ''' Checks the order date when focus leaves it. Nothing happens when the text equals the empty
    ''' mask "  /  /" or when the flag is set.
    ''' </summary>
    Private Sub TxtOrderDate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtOrderDate.Leave
        Try

            ' This handler checks even when some parts are 0, unlike KeyUp, so a partly typed date
            ' fails here.
            If TxtOrderDate.Text <> "  /  /" Then

                If Not boolValidandoFechas Then
                    numDia = 0
                    numMes = 0
                    numAnio = 0

                    'numero de dia
                    If TxtOrderDate.Text.Split("/").Length > 0 Then
                        If TxtOrderDate.Text.Split("/")(0) IsNot Nothing Then
                            If Not String.IsNullOrEmpty(TxtOrderDate.Text.Split("/")(0)) Then
                                numDia = TxtOrderDate.Text.Split("/")(0)
                            End If
                        End If

                        'numero del mes
                        If TxtOrderDate.Text.Split("/")(1) IsNot Nothing Then
                            If Not String.IsNullOrEmpty(TxtOrderDate.Text.Split("/")(1)) Then
                                numMes = TxtOrderDate.Text.Split("/")(1)
                            End If
                        End If

                        'numero de año
                        If TxtOrderDate.Text.Split("/").Length > 2 Then
                            If Not String.IsNullOrEmpty(TxtOrderDate.Text.Split("/")(2)) Then
                                If TxtOrderDate.Text.Split("/")(2) IsNot Nothing Then
                                    numAnio = TxtOrderDate.Text.Split("/")(2)
                                End If

                            End If
                        End If


                        Try
                            ' Set around the check so the Leave caused by the alert taking focus
                            ' is skipped.
                            boolValidandoFechas = True
                            If Not Util.ValidarFecha(numDia, numMes, numAnio) Then
                                MessageBox.Show("Es necesario ingresar una fecha de pedido valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                ' The mouse capture release and the refocus are posted with
                                ' BeginInvoke, so they run after the current focus change has
                                ' finished instead of inside Leave.
                                BeginInvoke(New MethodInvoker(Sub() ActiveControl.Capture = False))
                                BeginInvoke(New MethodInvoker(AddressOf TxtOrderDate.Focus))
                                Exit Sub
                            End If
                        Catch ex As Exception
                            ' The exception is rethrown to the outer catch, which shows the same
                            ' alert and posts the same refocus.
                            Throw ex
                        Finally
                            boolValidandoFechas = False
                        End Try
                    End If
                End If
            End If

        Catch ex As Exception
            ' A part that does not convert to Integer lands here and is reported as an invalid
            ' order date.
            MessageBox.Show("Es necesario ingresar una fecha de pedido valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            BeginInvoke(New MethodInvoker(Sub() ActiveControl.Capture = False))
            BeginInvoke(New MethodInvoker(AddressOf TxtOrderDate.Focus))
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' Same key-up rules as the order date box, applied to the service date with its own alert
    ''' text.
    ''' </summary>
    Private Sub TxtServiceDate_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtServiceDate.KeyUp
        Try

            boolValidandoFechas = True
            If (Not (e.KeyCode = System.Windows.Forms.Keys.Back)) And (Not (e.KeyCode = System.Windows.Forms.Keys.Left)) And (Not (e.KeyCode = System.Windows.Forms.Keys.Right)) And Not (e.KeyCode = System.Windows.Forms.Keys.Return) Then
                If TxtServiceDate.Text.Length = 2 Or TxtServiceDate.Text.Length = 5 Or TxtServiceDate.Text.Length = 10 Then
                    numDia = 0
                    numMes = 0
                    numAnio = 0
                    'numero de dia
                    If TxtServiceDate.Text.Split("/").Length > 0 Then
                        If TxtServiceDate.Text.Split("/")(0) IsNot Nothing Then
                            If Not String.IsNullOrEmpty(TxtServiceDate.Text.Split("/")(0)) Then
                                numDia = TxtServiceDate.Text.Split("/")(0)
                            End If
                        End If

                        'numero del mes
                        If TxtServiceDate.Text.Split("/")(1) IsNot Nothing Then
                            If Not String.IsNullOrEmpty(TxtServiceDate.Text.Split("/")(1)) Then
                                numMes = TxtServiceDate.Text.Split("/")(1)
                            End If
                        End If

                        'numero de año
                        If TxtServiceDate.Text.Split("/").Length > 2 Then
                            If Not String.IsNullOrEmpty(TxtServiceDate.Text.Split("/")(2)) Then
                                If TxtServiceDate.Text.Split("/")(2) IsNot Nothing Then
                                    numAnio = TxtServiceDate.Text.Split("/")(2)
                                End If

                            End If
                        End If


                        ' The check runs only once all three parts are nonzero.
                        If (numDia <> 0) And (numMes <> 0) And (numAnio <> 0) Then
                            If Not Util.ValidarFecha(numDia, numMes, numAnio) Then
                                MessageBox.Show("Es necesario ingresar una fecha de servicio valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                TxtServiceDate.Focus()
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Es necesario ingresar una fecha de servicio valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            TxtServiceDate.Focus()
            Exit Sub
        Finally

            boolValidandoFechas = False
        End Try
    End Sub

    ''' <summary>
    ''' Same leave check as the order date box, applied to the service date; an incomplete date
    ''' fails and focus is posted back to the box.
    ''' </summary>
    Private Sub TxtServiceDate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtServiceDate.Leave
        Try

            If TxtServiceDate.Text <> "  /  /" Then

                If Not boolValidandoFechas Then
                    numDia = 0
                    numMes = 0
                    numAnio = 0

                    'numero de dia
                    If TxtServiceDate.Text.Split("/").Length > 0 Then
                        If TxtServiceDate.Text.Split("/")(0) IsNot Nothing Then
                            If Not String.IsNullOrEmpty(TxtServiceDate.Text.Split("/")(0)) Then
                                numDia = TxtServiceDate.Text.Split("/")(0)
                            End If
                        End If

                        'numero del mes
                        If TxtServiceDate.Text.Split("/")(1) IsNot Nothing Then
                            If Not String.IsNullOrEmpty(TxtServiceDate.Text.Split("/")(1)) Then
                                numMes = TxtServiceDate.Text.Split("/")(1)
                            End If
                        End If

                        'numero de año
                        If TxtServiceDate.Text.Split("/").Length > 2 Then
                            If Not String.IsNullOrEmpty(TxtServiceDate.Text.Split("/")(2)) Then
                                If TxtServiceDate.Text.Split("/")(2) IsNot Nothing Then
                                    numAnio = TxtServiceDate.Text.Split("/")(2)
                                End If

                            End If
                        End If


                        Try
                            boolValidandoFechas = True
                            ' The flag suppresses the nested Leave while the alert is open.
                            If Not Util.ValidarFecha(numDia, numMes, numAnio) Then
                                MessageBox.Show("Es necesario ingresar una fecha de servicio valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                BeginInvoke(New MethodInvoker(Sub() ActiveControl.Capture = False))
                                BeginInvoke(New MethodInvoker(AddressOf TxtServiceDate.Focus))
                                Exit Sub
                            End If
                        Catch ex As Exception
                            Throw ex
                        Finally
                            boolValidandoFechas = False
                        End Try
                    End If
                End If
            End If

        Catch ex As Exception
            ' Conversion failures in the parts arrive here and are reported as an invalid service
            ' date.
            MessageBox.Show("Es necesario ingresar una fecha de servicio valida", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            BeginInvoke(New MethodInvoker(Sub() ActiveControl.Capture = False))
            BeginInvoke(New MethodInvoker(AddressOf TxtServiceDate.Focus))
            Exit Sub

        End Try
    End Sub

    ''' <summary>
    ''' Leaving a date box to click Close first moves the pointer over the button, so the flag is
    ''' already set when the box's Leave fires.
    ''' </summary>
    Private Sub BtnClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.MouseHover

        boolValidandoFechas = True
    End Sub

    Private Sub BtnClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.MouseLeave

        ' Moving the pointer off Close turns the Leave checks back on.
        boolValidandoFechas = False
    End Sub

    ''' <summary>
    ''' Picks a provider in a finder whose ShowDialog returns the chosen record. A Nothing result
    ''' keeps the earlier pick in oProvaiders.
    ''' </summary>
    Private Sub BtnProvaiders_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnProvaiders.Click
        Try
            Dim form As FindTmtProvidersForm = New FindTmtProvidersForm(ctx)
            Dim res = form.ShowDialog()
            If res IsNot Nothing Then
                oProvaiders = res
            End If
            ' The labels and the Tag are updated only when a provider is held and the dialog ended
            ' with OK; the remove button then replaces the search button. Otherwise the search
            ' button shows and the labels keep their current text.
            If Not oProvaiders Is Nothing AndAlso form.DialogResult = DialogResult.OK Then

                LblProvaiderValue.Text = ""
                LblNitValue.Text = ""

                LblProvaiderValue.Text = oProvaiders.PRV_NAME
                LblNitValue.Text = oProvaiders.PRV_UID
                LblNitValue.Tag = oProvaiders.PRV_ID

                ShowCharBtns(2)

            Else
                ShowCharBtns(1)
            End If

           
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the stored provider and the labels but leaves LblNitValue.Tag as it was; the empty
    ''' label makes ValidateForm block saving until a new provider is picked.
    ''' </summary>
    Private Sub BtnProvaidersSurp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnProvaidersSurp.Click
        oProvaiders = Nothing
        LblProvaiderValue.Text = ""
        LblNitValue.Text = ""
        ShowCharBtns(1)
    End Sub

    ''' <summary>
    ''' 1 shows only the search button, 2 shows only the remove button, and any other value hides
    ''' both. The parameter named Action hides the form's Action field inside this method.
    ''' </summary>
    Private Sub ShowCharBtns(ByVal Action As Long)
        Try

            BtnProvaiders.Visible = False
            BtnProvaidersSurp.Visible = False

            Select Case Action
                Case 1
                    BtnProvaiders.Visible = True
                Case 2
                    BtnProvaidersSurp.Visible = True
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
