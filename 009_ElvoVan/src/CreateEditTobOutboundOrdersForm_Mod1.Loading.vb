#Region "Imports"

'SolucionSW
Imports TorreVo
Imports Waybills

'Framework
Imports System.Data.Entity.Validation

#End Region

Partial Public Class CreateEditTobOutboundOrdersForm_Mod1
    Inherits System.Windows.Forms.Form
    Implements TorreVo.CCLIDatagridControl

#Region "Objetos"
    ''' <summary>
    ''' Builds and fills the form for creating or editing one outbound order. The constructor gives
    ''' every DAO the same ContextOutbound. For CREAR it makes a new order; for EDITAR it reads the
    ''' order by the key columns of the passed row. The Load event prepares the grid and starts
    ''' BackgroundWorker1, whose DoWork reads the order id or lines, the state names, outbound types
    ''' and units into fields without touching controls. RunWorkerCompleted then binds the types,
    ''' copies the order into the controls through LoadData, and only then sets FlatLoad True.
    ''' InvalidateControls applies the rule that only orders in state "PE" can be changed.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, Action As Util.ActionForm,
                   ByVal OutboundOrdersPrintLabels As Boolean, Optional Row As DataRow = Nothing)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ctx = _ctx
        Me.Action = Action
        Me._Row = Row

        ' One context is created and shared by all the DAOs below, so every read in this form goes
        ' through the same ContextOutbound.
        Context = New ContextOutbound
        TobOutboundOrdersDao = New TobOutboundOrdersDao(Context)
        TobOutboundOrderLinesDao = New TobOutboundOrderLinesDao(Context)
        TmtCustomersDao = New TmtCustomersDao(Context)
        TmtOutboundTypesDao = New TmtOutboundTypesDao(Context)
        TmtOutboundOrderStaresDao = New TmtOutboundOrderStaresDao(Context)
        TmtStoresDao = New TmtStoresDao(Context)
        TmtCitiesDao = New TmtCitiesDao(Context)
        TmtAdittionalInformationDao = New TmtAdittionalInformationDao(Context)
        TinUomsDao = New TinUomsDao(Context)

        Me._OutboundOrdersPrintLabels = OutboundOrdersPrintLabels

        ' A new order gets the current date and state "PE" here, but its OBO_ID stays unset until
        ' DoWork asks GetUID for one; any action other than CREAR or EDITAR leaves Order
        ' unassigned.
        If Action = Util.ActionForm.CREAR Then
            Order = New TOB_OUTBOUND_ORDERS
            Order.OBO_ORDER_DATE = DateAndTime.Now
            Order.OBO_STATE = "PE"
        ElseIf Action = Util.ActionForm.EDITAR Then
            ' For EDITAR, Row must be passed and must hold OBO_OWNER_ID, OBO_DEPOT_ID and OBO_ID,
            ' or this lookup fails inside the constructor.
            Order = TobOutboundOrdersDao.GetByKey(_Row("OBO_OWNER_ID"), _Row("OBO_DEPOT_ID"), _Row("OBO_ID"))
        End If

        SetResources()
        ' Stays False until the background load has shown the whole order; RunWorkerCompleted sets
        ' it True after LoadData.
        FlatLoad = False
    End Sub

    Private ServiceOutbound As New ServiceOutbound
    Public AccessEditOutboundOrder As String = "AceptarAcceso"
    ''' <summary>
    ''' Para que la bandera sea cierta, desde donde se llame este constructor hay que pasar un valor True/False
    ''' </summary>
    ''' <remarks></remarks>
    Private _OutboundOrdersPrintLabels As Boolean = False

#End Region

#Region "Eventos"

    Private Sub CreateEditTobOutboundOrdersForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' The wait cursor stays on after Load returns and is reset only in the Finally block
            ' of RunWorkerCompleted.
            Me.Cursor = Cursors.WaitCursor

            LoadBotonesPersonalizados()
            LoadColumnas()
            AddHandler CCLDatagridControl1.CCLDataGridView.DataError, AddressOf DataGridView1_DataError
            LoadDatos(True)

            ' Started last, so the grid columns already exist when the background results arrive;
            ' Load returns without waiting for the worker.
            StartWorker1()

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

#End Region

#Region "WORKERS"

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    'Workers Sub
    Public Sub StartWorker1()
        ' RunWorkerAsync raises InvalidOperationException while the worker is busy, so a call
        ' during a run is silently ignored instead.
        If BackgroundWorker1.IsBusy Then
            Return
        End If
        '' Start the asynchronous operation.
        BackgroundWorker1.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Maps each OOS_CODE to its OOS_DESCRIPTION; DoWork fills it and LoadData reads it.
    ''' Hashtable.Add throws on a key already present, so a code repeated in the state list, or a
    ''' second worker run, makes DoWork fail.
    ''' </summary>
    Dim States As Hashtable = New Hashtable()
    Dim hItems As Hashtable = New Hashtable()

    ''' <summary>
    ''' Runs off the UI thread, so it only fills fields and never touches controls. Any error is
    ''' written to debug output and passed on to RunWorkerCompleted in e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object,
                                         e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Try
            If Action = Util.ActionForm.CREAR Then
                ' The new id is fetched off the UI thread and first shown when LoadData writes it
                ' to LblIdValue.
                Order.OBO_ID = TobOutboundOrdersDao.GetUID
                OolItems = New List(Of VOB_OUTBOUND_ORDERLINES_VO1)
            Else
                ' An edited order loads its lines by OBO_ID alone.
                OolItems = TobOutboundOrderLinesDao.GetListVO1(Order.OBO_ID)
            End If

            For Each State As TMT_OUTBOUNDORDER_STATES_VL In TmtOutboundOrderStaresDao.GetCList
                States.Add(State.OOS_CODE, State.OOS_DESCRIPTION)
            Next

            ' Types and units are limited to the owner and depot of the security context passed to
            ' the constructor.
            OutboundTypes = TmtOutboundTypesDao.GetCList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
            UoMList = TinUomsDao.GetCList_Mod(ctx.Owner.OWN_ID)
        Catch ex As Exception
            System.Diagnostics.Debug.Write(ex.Message)
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object,
                                                     e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        Try

            ' If DoWork failed, its error is shown and LoadData is skipped. The Finally block still
            ' restores the cursor.
            If e.Error IsNot Nothing Then Throw e.Error
            ' The combo is bound to an array copy of the list, so later changes to OutboundTypes
            ' do not reach the combo.
            CmbOutboundTypes.DataSource = OutboundTypes.ToArray
            CmbOutboundTypes.DisplayMember = "OBT_DESCRIPTION"
            CmbOutboundTypes.ValueMember = "OBT_ID"
            ' With no types the list is left with no selection, which ValidateForm refuses.
            If CmbOutboundTypes.Items.Count > 0 Then CmbOutboundTypes.SelectedIndex = 0

            ' Runs here rather than in DoWork because it writes to controls, and
            ' RunWorkerCompleted is raised back on the UI thread.
            LoadData()
            ' Set only once the whole order is shown; ActionSave saves nothing while it is False.
            FlatLoad = True

        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            TxtOrder.Focus()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Copies the loaded order into the controls. Any exception here reaches the catch in
    ''' RunWorkerCompleted, so FlatLoad stays False and saving stays blocked.
    ''' </summary>
    Private Sub LoadData()

        LblIdValue.Text = Order.OBO_ID
        TxtOrder.Text = Order.OBO_ORDER
        TxtPurchaseOrder.Text = Order.OBO_PURCHASE_ORDER

        ' Rows can be added, deleted or edited only while the order state is "PE"; any other state
        ' makes the grid read-only.
        CCLDatagridControl1.CCLPermiteAgregar = Order.OBO_STATE = "PE"
        CCLDatagridControl1.CCLPermiteEliminar = Order.OBO_STATE = "PE"

        CType(CCLDatagridControl1.CCLDataGridView, DataGridView).ReadOnly = Order.OBO_STATE <> "PE"
        '-----------------------------------------------------------------------------

        'LOGICA PARA ASIGNAR CLIENTES
        TxtPriority.Text = "3"
        ' Fetched for both actions, although only the EDITAR branch below reads the customer's
        ' name and UID.
        oCustomer = TmtCustomersDao.GetByIdVo1(Order.OBO_CUSTOMER_ID)
        cmbTransporte.DataSource = TmtAdittionalInformationDao.GetCList(ctx.Owner.OWN_ID).ToArray
        cmbTransporte.DisplayMember = "CRT_NAME"
        cmbTransporte.ValueMember = "CRT_ID"

        If Action = Util.ActionForm.EDITAR Then
            LblCustomerValue.Text = oCustomer.CST_NAME
            LblNitValue.Text = oCustomer.CST_UID

            ' Each store combo gets its own array from a separate query; two combos bound to one
            ' data source would share a CurrencyManager, so picking a store in one would move the
            ' other.
            CmbStores.DataSource = TmtStoresDao.GetCList(oCustomer.CST_ID).ToArray
            CmbStores.DisplayMember = "STR_NAME"
            CmbStores.ValueMember = "STR_ID"
            CmbStores.SelectedValue = Order.OBO_STORE_ID


            CmbStores2.DataSource = TmtStoresDao.GetCList(oCustomer.CST_ID).ToArray
            CmbStores2.DisplayMember = "STR_NAME"
            CmbStores2.ValueMember = "STR_ID"
            If Order.OBO_STORE2_ID IsNot Nothing Then
                CmbStores2.SelectedValue = Order.OBO_STORE2_ID
            Else
                ' Without a second store, the first entry is selected; a customer with no stores
                ' leaves the list with no selection.
                If CmbStores2.Items.Count > 0 Then CmbStores2.SelectedIndex = 0

            End If

            If Order.OBO_CARRIER_TYPE_ID IsNot Nothing Then
                cmbTransporte.SelectedValue = Order.OBO_CARRIER_TYPE_ID
            End If
            If Order.OBO_TRACKING_NUMBER IsNot Nothing Then
                txtTrackingNumber.Text = Order.OBO_TRACKING_NUMBER
            End If
            If Order.OBO_ORDER2 IsNot Nothing Then
                TxtDocument2.Text = Order.OBO_ORDER2
            End If
            If Order.OBO_INVOICE IsNot Nothing Then
                TxtInvoice.Text = Order.OBO_INVOICE
            End If
        End If

        ' Without a root id the root labels are disabled rather than hidden.
        If Order.OBO_ROOT_ID IsNot Nothing Then
            LblRootValue.Text = Order.OBO_ROOT_ID
            LblRoot.Visible = True
            LblRootValue.Visible = True
        Else
            LblRoot.Enabled = False
            LblRootValue.Enabled = False
        End If

        CmbOutboundTypes.SelectedValue = Order.OBO_OUTBOUNDTYPE_ID
        ' Value assumes the order date is set, which the constructor guarantees for CREAR; the
        ' format writes a zero-padded day and month and a four-digit year, such as "07/04/"
        ' followed by the year.
        TxtOrderDate.Text = Order.OBO_ORDER_DATE.Value.ToString("dd/MM/yyyy")

        If Order.OBO_SERVICE_DATE IsNot Nothing Then
            TxtServiceDate.Text = Order.OBO_SERVICE_DATE.Value.ToString("dd/MM/yyyy")
        End If

        If Order.OBO_SERVICE_DATE_MIN IsNot Nothing Then
            TxtServiceDateMin.Text = Order.OBO_SERVICE_DATE_MIN.Value.ToString("dd/MM/yyyy")
        End If

        If Order.OBO_SERVICE_DATE_MAX IsNot Nothing Then
            TxtServiceDateMax.Text = Order.OBO_SERVICE_DATE_MAX.Value.ToString("dd/MM/yyyy")
        End If

        ' A state code missing from States leaves LblStateValue unchanged instead of failing.
        If States.ContainsKey(Order.OBO_STATE) Then
            LblStateValue.Text = States.Item(Order.OBO_STATE)
        End If

        LblCreatedByValue.Text = Order.OBO_CREATED_BY
        LblCreatedOnValue.Text = Order.OBO_CREATED_ON
        TxtNote.Text = Order.OBO_NOTE
        ' For an edited order this replaces the "3" written to TxtPriority earlier.
        If Action = Util.ActionForm.EDITAR Then TxtPriority.Text = Order.OBO_PRIORITY

        '-----------------------------------------------------------------------------
        '------------------TxtStores--------------------
        '-----------------------------------------------------------------------------
        'LOGICA PARA ASIGNAR CIUDADES A TIENDA
        If CmbStores.SelectedValue <> "0" AndAlso
          Order.OBO_STORE_CITY_ID <> 0 Then
            Dim store As TMT_STORES = TmtStoresDao.GetById(CmbStores.SelectedValue)
            ' The city shown comes from the order's OBO_STORE_CITY_ID, not from the selected
            ' store, so the label matches what was saved even if the store record differs.
            oStoreCities = TmtCitiesDao.GetById(Order.OBO_STORE_CITY_ID)
            LblStoreCityValue.Text = oStoreCities.CIT_NAME

            ShowStoreCitiesBtns(State.EXISTENTE)
        End If

        If Order.OBO_STORE_PHONE IsNot Nothing Then
            TxtStorePhone.Text = Order.OBO_STORE_PHONE
        End If
        If Order.OBO_STORE_ADDRESS IsNot Nothing Then
            TxtStoreAddress.Text = Order.OBO_STORE_ADDRESS
        End If
        '-----------------------------------------------------------------------------
        '------------------TxtStores2--------------------
        '-----------------------------------------------------------------------------
        'LOGICA PARA ASIGNAR CIUDADES A TIENDA2
        If CmbStores2.SelectedValue <> "0" AndAlso
           Order.OBO_STORE2_CITY_ID IsNot Nothing Then
            ' Cleared before the lookup, so if GetById throws, the label is left blank rather than
            ' holding an earlier city; the error then reaches the message box in
            ' RunWorkerCompleted.
            LblStore2CityValue.Text = ""
            Dim store As TMT_STORES = TmtStoresDao.GetById(CmbStores2.SelectedValue)
            oStore2Cities = TmtCitiesDao.GetById(Order.OBO_STORE2_CITY_ID)
            LblStore2CityValue.Text = oStore2Cities.CIT_NAME

            ShowStore2CitiesBtns(State.EXISTENTE)
        End If

        If Order.OBO_STORE2_PHONE IsNot Nothing Then
            TxtStore2Phone.Text = Order.OBO_STORE2_PHONE
        End If
        If Order.OBO_STORE2_ADDRESS IsNot Nothing Then
            TxtStore2Address.Text = Order.OBO_STORE2_ADDRESS
        End If
        ' Called last, once the header fields are filled; the line items were already loaded into
        ' OolItems by DoWork.
        CountQty()
    End Sub

    ''' <summary>
    ''' Uses the same "PE" test as LoadData for the header fields, the customer buttons and the
    ''' grid, so a non-pending order is shown read-only throughout.
    ''' </summary>
    Private Sub InvalidateControls()
        TxtOrder.ReadOnly = Order.OBO_STATE <> "PE"
        BtnCustomers.Enabled = Order.OBO_STATE = "PE"
        BtnCustomersSupr.Enabled = Order.OBO_STATE = "PE"

        CmbOutboundTypes.Enabled = Order.OBO_STATE = "PE"

        TxtOrderDate.ReadOnly = Order.OBO_STATE <> "PE"
        TxtServiceDate.ReadOnly = Order.OBO_STATE <> "PE"
        TxtNote.ReadOnly = Order.OBO_STATE <> "PE"

        CCLDatagridControl1.CCLPermiteAgregar = Order.OBO_STATE = "PE"
        CCLDatagridControl1.CCLPermiteEliminar = Order.OBO_STATE = "PE"

        ' For a non-pending order the save button is hidden rather than disabled.
        BtnSave.Visible = Order.OBO_STATE = "PE"

        CType(CCLDatagridControl1.CCLDataGridView, DataGridView).ReadOnly = Order.OBO_STATE <> "PE"
    End Sub

#End Region
End Class
