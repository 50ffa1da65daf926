Imports System.ComponentModel
Imports System.Resources
Imports TorreVo

''' <summary>
''' The outbound orders query: its start, filters and search, the grid's columns, buttons and menu (whose
''' actions are in GridButtons and GridMenuItems), and the order editor it opens (with the user's right to print line labels).
''' </summary>
Partial Public Class QueryTobOutboundOrdersForm_Mod

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        ' The form opens maximized no matter what size the designer gives it.
        Me.WindowState = FormWindowState.Maximized
        ' The context is stored before anything else runs because the worker, Search, the customer
        ' picker, the button setup and both order editors all read the owner, depot and user name
        ' from it.
        ctx = _ctx
        ServiceOutbound = New ServiceOutbound
        ' BackgroundWorker1 is wired through Handles clauses, so it is a WithEvents field.
        ' Assigning the new worker here is what attaches the DoWork and RunWorkerCompleted
        ' handlers below.
        BackgroundWorker1 = New BackgroundWorker
        ' These six strings are resource names. LoadBotonesPersonalizados looks each one up in the
        ' user's resource list, so each must match the stored name exactly.
        OutboundOrdersPrintLabels = "OutboundOrdersPrintLabels"
        InboundProcessOrdersLbl = "InboundProcessOrdersLbl"
        OutboundOrdersPrintInvoiceVtuLabels = "OutboundOrdersPrintInvoiceVtuLabels"
        OutboundOrdersCancel = "OutboundOrdersCancel"
        ReleaseOrderBookinng = "ReleaseOrderBookinng"
        OutboundOrdersPos = "OutboundOrdersPos"
        ' SetResources runs after InitializeComponent because it writes to the controls created
        ' there. It must also run before Load, because the Tls texts it sets become the captions
        ' of the grid menu items.
        SetResources()
    End Sub

    Private Sub SetResources()
        ' The resource set is opened and disposed within this block. ResXResourceSet.GetString
        ' returns Nothing for a key it does not hold, so a missing key leaves that caption empty.
        Using r As New ResXResourceSet(My.Resources.langFile)
            Text = r.GetString("TobOutboundOrdersFrmLbl")
            LblTitle.Text = r.GetString("TobOutboundOrdersTitleQueryLbl")
            LblPathMenu.Text = r.GetString("TobOutboundOrdersPathMenuLbl")
            BtnSearch.Text = r.GetString("AppSearchBtn")
            LblId.Text = r.GetString("TobOutboundOrdersIdLbl")
            LblDocument.Text = r.GetString("TobOutboundOrdersDocumentLbl")
            LblPurchaseOrder.Text = r.GetString("TobOutboundOrdersPurchaseOrderLbl")
            LblOutboundType.Text = r.GetString("TobOutboundOrdersOutboundTypeLbl")
            LblState.Text = r.GetString("TobOutboundOrdersStateLbl")
            LblServiceDate.Text = r.GetString("TobOutboundOrdersServiceDateLbl")
            LblServiceDateMin.Text = r.GetString("TobOutboundOrdersServiceDateMinLbl")
            LblServiceDateMax.Text = r.GetString("TobOutboundOrdersServiceDateMaxLbl")
            LblCreatedBy.Text = r.GetString("TobOutboundOrdersCreatedByLbl")
            LblCreatedOn.Text = r.GetString("TobOutboundOrdersCreatedOnLbl")
            LblInterfaceDate.Text = r.GetString("TobOutboundOrdersSendDateLbl")
            LblInvoice.Text = r.GetString("TobOutboundOrdersLblInvoice")
            LblTrackingNumber.Text = r.GetString("TobOutboundOrdersTrackingNumber")
            LblCustomer.Text = r.GetString("TobOutboundOrdersCustomerLbl")
            LblStore.Text = r.GetString("TobOutboundOrdersStoreLbl")
            ' Both store labels take the same text, since the two store combos list the same
            ' stores.
            LblStore2.Text = r.GetString("TobOutboundOrdersStoreLbl")
            LblCity.Text = r.GetString("TobOutboundOrdersCityStoreLbl")
            TabGeneral.Text = r.GetString("TobOutboundOrdersFindLbl")
            TabCustomer.Text = r.GetString("TobOutboundOrdersCustomerLbl")
            TlsSend.Text = r.GetString("TobOutboundOrdersSendLbl")
            TlsTaskPriority.Text = r.GetString("TmtTasksPriorityLbl")
            TlsMenuItemIncrement.Text = r.GetString("TmtTasksPriorityIncrementLbl")
            TlsMenuItemDecrement.Text = r.GetString("TmtTasksPriorityDecrementLbl")
            TlsMenuItemSetUp.Text = r.GetString("TobOutboundOrdersSetupTls")
            TlsUnfilled.Text = r.GetString("TobOutboundOrdersUnfilledLbl")
            TlsEnabled.Text = r.GetString("TobOutboundOrdersEnabledLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Columns and buttons are built synchronously on the UI thread, while the lookup lists load on
    ''' the worker. Search stays disabled until RunWorkerCompleted re-enables it, so no search can
    ''' run against unbound combos.
    ''' </summary>
    Private Sub QueryTobOutboundOrdersForm_Mod_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False
            ' The columns must exist before LoadBotonesPersonalizados adds the grid's buttons and
            ' before any data is bound.
            LoadColumnas()
            LoadBotonesPersonalizados()
            BackgroundWorker1.RunWorkerAsync()
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' This runs on a pool thread, so it touches no controls. It only fills the three fields that
    ''' the completed handler binds on the UI thread.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            OutboundStates = ServiceOutbound.TobOutboundOrdersGetStates()
            OutboundTypes = ServiceOutbound.TmtOutboundTypesGetCList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
            Cities = ServiceOutbound.TmtCitiesGetCList(0, "I")
        Catch ex As Exception
            ' A failure is only written to debug output. The field that failed keeps its earlier
            ' value, which is Nothing on first load, so its ToArray call in the completed handler
            ' throws and the error is caught there.
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This runs back on the UI thread, so the combos can be bound here.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Binding a data source selects its first item. The type and city combos therefore
            ' start on their first entry rather than empty.
            CmbOutboundTypes.DataSource = OutboundTypes.ToArray()
            CmbOutboundTypes.DisplayMember = "OBT_DESCRIPTION"
            CmbOutboundTypes.ValueMember = "OBT_ID"
            CmbStates.DataSource = OutboundStates.ToArray()
            CmbStates.DisplayMember = "OOS_DESCRIPTION"
            CmbStates.ValueMember = "OOS_CODE"
            ' The state combo is moved to the entry whose code is "0", which Search reads as no
            ' state filter.
            CmbStates.SelectedValue = "0"
            CmbCity.DataSource = Cities.ToArray()
            CmbCity.DisplayMember = "CIT_NAME"
            CmbCity.ValueMember = "CIT_ID"
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            ' The Finally restores the cursor and enables search even if a binding failed. This
            ' ends the wait that Load started.
            Cursor = Cursors.Default
            BtnSearch.Enabled = True
            TxtId.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' A "0" in a combo, an empty box or an empty date means no filter on it. Initialize starts again
    ''' at the first page.
    ''' </summary>
    Private Sub Search(Initialize As Boolean)
        Try
            BtnSearch.Enabled = False
            Cursor = Cursors.WaitCursor
            ' Long.Parse accepts surrounding spaces, so " 42 " gives 42. Any other text throws
            ' FormatException, which is caught below and shown to the user.
            Dim Id As Long = If(TxtId.Text.Trim = "", 0, Long.Parse(TxtId.Text))
            Dim CustomerId As Long = If(oCustomer Is Nothing, 0, oCustomer.CST_ID)
            ' Turning "0" into an empty string sends the state as empty to the queries, which the
            ' summary gives as meaning all states.
            Dim StateCode As String = If(CStr(CmbStates.SelectedValue) = "0", "", CStr(CmbStates.SelectedValue))
            ' A combo with no selected item yields Nothing, which becomes 0. The store combos have
            ' no item selected until a store is picked after choosing a customer.
            Dim OutboundTypeId As Long = If(CmbOutboundTypes.SelectedValue Is Nothing, 0, CLng(CmbOutboundTypes.SelectedValue))
            Dim StoreId As Long = If(CmbStores.SelectedValue Is Nothing, 0, CLng(CmbStores.SelectedValue))
            Dim Store2Id As Long = If(CmbStores2.SelectedValue Is Nothing, 0, CLng(CmbStores2.SelectedValue))
            Dim CityId As Long = If(CmbCity.SelectedValue Is Nothing, 0, CLng(CmbCity.SelectedValue))
            Dim D = Function(Box As MaskedTextBox) Util.CTypeDateString(Box.Text, Nothing)
            ' Filters is a lambda, so the row query only runs at the end, when the grid supplies
            ' skip, take and sort. Its arguments must stay in step with the count call below,
            ' which takes the same filters without paging. Any filter added to one must be added
            ' to the other in the same position.
            Dim Filters = Function(Skip As Long, Take As Long, Sort As String) ServiceOutbound.TobOutboundOrdersGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtDocument.Text, CustomerId, StateCode,
                D(TxtServiceDateFrom), D(TxtServiceDateTo), OutboundTypeId, StoreId, CityId, D(TxtServiceDateMinFrom), D(TxtServiceDateMinTo), D(TxtServiceDateMaxFrom), D(TxtServiceDateMaxTo),
                TxtCreatedBy.Text, D(TxtCreatedOnFrom), D(TxtCreatedOnTo), Skip, Take, Sort, Id, False, TxtPurchaseOrder.Text, D(TxtInterfaceDateFrom), D(TxtInterfaceDateTo), Store2Id, Nothing, Nothing,
                TxtTrackingNumber.Text, TxtDocument2.Text, TxtInvoice.Text)
            ' The count runs first and synchronously on the UI thread, as does the row query. The
            ' form therefore stays busy for both round trips.
            Dim Count As Long = ServiceOutbound.TobOutboundOrdersCountGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtDocument.Text, CustomerId, StateCode,
                D(TxtServiceDateFrom), D(TxtServiceDateTo), OutboundTypeId, StoreId, CityId, D(TxtServiceDateMinFrom), D(TxtServiceDateMinTo), D(TxtServiceDateMaxFrom), D(TxtServiceDateMaxTo),
                TxtCreatedBy.Text, D(TxtCreatedOnFrom), D(TxtCreatedOnTo), Id, False, TxtPurchaseOrder.Text, D(TxtInterfaceDateFrom), D(TxtInterfaceDateTo), Store2Id, Nothing, Nothing,
                TxtTrackingNumber.Text, TxtDocument2.Text, TxtInvoice.Text)
            ' The grid supplies the starting record (restarted when Initialize is True), the page
            ' size and its current sort. It receives the page of rows together with the total
            ' count, which drives its pager.
            CCLDatagridControl1.DataSource(Filters(CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), CCLDatagridControl1.CCLPaginacionCantidadRegistros, CCLDatagridControl1.CCLOrdenamiento("")), Count)
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        Finally
            Cursor = Cursors.Default
            ' Search is re-enabled in the Finally so that a failed query never leaves the button
            ' disabled.
            BtnSearch.Enabled = True
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        ' A button search always starts again at the first page.
        Search(True)
    End Sub

    Private Sub Filters_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtId.KeyUp, TxtDocument.KeyUp, TxtDocument2.KeyUp, TxtPurchaseOrder.KeyUp, TxtInvoice.KeyUp, TxtTrackingNumber.KeyUp, TxtCreatedBy.KeyUp,
        TxtCreatedOnFrom.KeyUp, TxtCreatedOnTo.KeyUp, TxtInterfaceDateFrom.KeyUp, TxtInterfaceDateTo.KeyUp, TxtServiceDateFrom.KeyUp, TxtServiceDateTo.KeyUp,
        TxtServiceDateMinFrom.KeyUp, TxtServiceDateMinTo.KeyUp, TxtServiceDateMaxFrom.KeyUp, TxtServiceDateMaxTo.KeyUp
        ' Enter in any text or date filter searches from the first page. The combos are not in
        ' this list, so changing one does not start a search.
        If e.KeyCode = Keys.Enter Then Search(True)
    End Sub

    ''' <summary>The form's context menu items do the job of the grid menu item they stand for (GridMenuItems).</summary>
    Private Sub ContextMenuItems_Click(sender As Object, e As EventArgs) Handles TlsSend.Click, TlsMenuItemIncrement.Click, TlsMenuItemDecrement.Click, TlsMenuItemSetUp.Click, TlsUnfilled.Click, TlsEnabled.Click
        ' The dictionary is keyed by the clicked item and gives the name of the grid menu item it
        ' stands for. An item added to the Handles clause but not to this dictionary throws
        ' KeyNotFoundException.
        Dim Job = New Dictionary(Of Object, String) From {{TlsSend, "EnviarInterfaz"}, {TlsMenuItemIncrement, "PrioridadAumentar"}, {TlsMenuItemDecrement, "PrioridadDisminuir"},
            {TlsMenuItemSetUp, "Setup"}, {TlsUnfilled, "AnularPedido"}, {TlsEnabled, "HabilitarPedido"}}(sender)
        ' Find with True searches nested items too, which is how the two priority entries under
        ' "Prioridad" are reached. It matches by item name, so the keys here must equal the names
        ' given in LoadBotonesPersonalizados. If nothing matches, indexing the empty result
        ' throws.
        CCLDatagridControl1.CCLMenu.Items.Find(Job, True)(0).PerformClick()
    End Sub

    ''' <summary>The ids of the selected orders, joined with commas (5, 9 and 12 give "5,9,12").</summary>
    Private Function GetOrderIds() As String
        ' With no rows selected, this returns an empty string.
        Return String.Join(",", CCLDatagridControl1.CCLDatosSeleccionados.Rows.Cast(Of DataRow).Select(Function(r) r("OBO_ID").ToString))
    End Function

    Private Sub BtnCustomers_Click(sender As Object, e As EventArgs) Handles BtnCustomers.Click
        Try
            Dim Frm As New TmtCustomersFindForm(ctx)
            ' This ShowDialog overload returns the chosen customer. A result is used only if it is
            ' not Nothing and the dialog also ended with OK.
            oCustomer = Frm.ShowDialog
            If oCustomer IsNot Nothing AndAlso Frm.DialogResult = DialogResult.OK Then
                LblCustomerValue.Text = oCustomer.CST_NAME
                ' The stores of the chosen customer are fetched once and feed both store combos.
                Dim Stores = ServiceOutbound.TmtStoresGetCList(oCustomer.CST_ID)
                For Each Cmb In {CmbStores, CmbStores2}
                    ' ToArray makes a separate array for each combo, so each combo gets its own
                    ' binding and the two selections move independently.
                    Cmb.DataSource = Stores.ToArray
                    Cmb.DisplayMember = "STR_NAME"
                    Cmb.ValueMember = "STR_ID"
                    ' No store is selected after binding, so Search sends 0 for both stores until
                    ' the user picks one.
                    Cmb.SelectedIndex = -1
                Next
                ' Showing only one of the two buttons means a customer must be removed before
                ' another is chosen.
                BtnCustomers.Visible = False
                BtnCustomersSupr.Visible = True
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub BtnCustomersSupr_Click(sender As Object, e As EventArgs) Handles BtnCustomersSupr.Click
        ' With the customer and both store sources cleared, Search sends 0 for the customer and
        ' both stores.
        oCustomer = Nothing
        LblCustomerValue.Text = ""
        CmbStores.DataSource = Nothing
        CmbStores2.DataSource = Nothing
        BtnCustomersSupr.Visible = False
        BtnCustomers.Visible = True
    End Sub

    Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
        Using r As New ResXResourceSet(My.Resources.langFile)
            ' Add fixes every AgregarColumnas argument except name, title, type, width and
            ' visibility, so all columns share the same sorting and display settings.
            Dim Add = Sub(Name As String, Title As String, Type As Type, Width As Integer, Visible As Boolean)
                          CCLDatagridControl1.AgregarColumnas(Name, Title, True, Type, TorreVo.Controls.TipoCampoDataGridView.Estandar, True, Visible, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, Width)
                      End Sub
            Add("OBO_ID", r.GetString("TobOutboundOrdersIdLbl"), GetType(Long), 80, True)
            Add("OBO_ORDER", r.GetString("TobOutboundOrdersDocumentLbl"), GetType(String), 120, True)
            Add("OBO_PURCHASE_ORDER", r.GetString("TobOutboundOrdersPurchaseOrderLbl"), GetType(String), 120, True)
            Add("CST_NAME", r.GetString("TobOutboundOrdersCustomerLbl"), GetType(String), 180, True)
            Add("STR_NAME", r.GetString("TobOutboundOrdersStoreLbl"), GetType(String), 140, True)
            Add("CIT_NAME", r.GetString("TobOutboundOrdersCityStoreLbl"), GetType(String), 110, True)
            Add("OBT_DESCRIPTION", r.GetString("TobOutboundOrdersOutboundTypeLbl"), GetType(String), 110, True)
            Add("OOS_DESCRIPTION", r.GetString("TobOutboundOrdersStateLbl"), GetType(String), 100, True)
            Add("OBO_PRIORITY", r.GetString("TobOutboundOrdersPriorityLbl"), GetType(Long), 70, True)
            Add("OBO_ORDER_DATE", r.GetString("TobOutboundOrdersOrderDateLbl"), GetType(Date), 110, True)
            Add("OBO_SERVICE_DATE", r.GetString("TobOutboundOrdersServiceDateLbl"), GetType(Date), 110, True)
            Add("OBO_LINES", r.GetString("TobPkTasksLinesCount"), GetType(Long), 60, True)
            Add("OBO_QTY", r.GetString("TobOutboundOrderLinesQtyLbl"), GetType(Decimal), 80, True)
            Add("OBO_QTY_CS", r.GetString("TobOutboundOrderLinesQtyCsLbl"), GetType(Decimal), 70, True)
            Add("OBO_QTY_DELIVERY", r.GetString("TobOutboundOrderLinesDeliveryQtyLbl"), GetType(Decimal), 130, True)
            Add("OBO_QTY_DELIVERY_CS", r.GetString("AppQtyDeliveryCsLbl"), GetType(Decimal), 120, True)
            Add("OBO_INTERFACE", r.GetString("TobOutboundOrdersSendLbl"), GetType(String), 70, True)
            Add("OBO_TRACKING_NUMBER", r.GetString("TobOutboundOrdersTrackingNumber"), GetType(String), 110, True)
            Add("OBO_NOTE", r.GetString("TobOutboundOrdersNoteLbl"), GetType(String), 150, True)
            Add("OBO_ROOT_ID", r.GetString("TobOutboundOrdersCopyOfLbl"), GetType(Long), 90, True)
            Add("OBO_CREATED_BY", r.GetString("AudCreatedByLbl"), GetType(String), 100, True)
            Add("OBO_CREATED_ON", r.GetString("AudCreatedOnLbl"), GetType(Date), 120, True)
            ' These hidden columns have width 0. They keep the state, owner and depot in each row
            ' for code that reads the row rather than the screen.
            Add("OBO_STATE", "OBO_STATE", GetType(String), 0, False)
            Add("OBO_OWNER_ID", "OBO_OWNER_ID", GetType(Long), 0, False)
            Add("OBO_DEPOT_ID", "OBO_DEPOT_ID", GetType(Long), 0, False)
            ' The order's other fields stay in the rows the menu and the editor read, not shown.
            For Each P In GetType(VOB_OUTBOUND_ORDERS_VO1).GetProperties()
                ' Only properties whose type CCLUtilidades.TipoDeDato maps to a nonzero value
                ' become hidden columns. Each column is named after its property.
                If CCLUtilidades.TipoDeDato(P.PropertyType) <> 0 Then Add(P.Name, P.Name, CCLUtilidades.GetTypeFiled(P.PropertyType), 0, False)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' The user's resources decide which of the guarded actions are offered; the names are those the
    ''' click handlers in GridButtons and GridMenuItems answer.
    ''' </summary>
    Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados
        ' The user's resource list is fetched synchronously during Load. Each flag below is a
        ' plain Contains test on one of the names set in the constructor.
        Resources = ServiceOutbound.TscResourcesByUserList(ctx.UserName)
        ' This flag also goes to the order editor in both the create and edit handlers.
        boolInboundOrdersPrintLabels = Resources.Contains(OutboundOrdersPrintLabels)
        boolInboundProcessOrders = Resources.Contains(InboundProcessOrdersLbl)
        boolOutboundOrdersPrintInvoiceVtuLabels = Resources.Contains(OutboundOrdersPrintInvoiceVtuLabels)
        boolCancelOrdersLabels = Resources.Contains(OutboundOrdersCancel)
        boolReleaseOrderBookinng = Resources.Contains(ReleaseOrderBookinng)
        boolOutboundOrdersPos = Resources.Contains(OutboundOrdersPos)
        Using r As New ResXResourceSet(My.Resources.langFile)
            With CCLDatagridControl1
                ' The two-argument call creates the "Imprimir" dropdown with its icon. The
                ' three-argument calls then add children under that parent, so the parent must be
                ' added first.
                .AgregarBotonDesplegable("Imprimir", r.GetString("AppPrintTls"), My.Resources.TlsPrint_Image)
                .AgregarBotonDesplegable("Imprimir", "ImprimirOrden", r.GetString("TobOutboundOrdersPrintOrderTls"))
                If boolOutboundOrdersPos Then .AgregarBotonDesplegable("Imprimir", "ImprimirOrden-Pos", r.GetString("TobOutboundOrdersPrintPosTls"))
                If boolInboundOrdersPrintLabels Then .AgregarBotonDesplegable("Imprimir", "ImprimirEtiquetasOrden", r.GetString("TmtTasksPrintLabel"))
                ' Order processing is a separate top-level button, shown only when the user holds
                ' that resource.
                If boolInboundProcessOrders Then .AgregarBotonDesplegable("TlsProcessOrders", r.GetString("TobOutboundOrdersProcessTls"), My.Resources.exporttodatabase)
                ' The names given to these menu items are the keys that ContextMenuItems_Click
                ' looks up. Renaming one breaks the matching context-menu item.
                .AgregarItemMenu("EnviarInterfaz", TlsSend.Text)
                ' "Prioridad" is added as a parent before its two children, which are the items
                ' the form's increment and decrement entries look for.
                .AgregarItemMenu("Prioridad", TlsTaskPriority.Text)
                .AgregarItemMenu("Prioridad", "PrioridadAumentar", TlsMenuItemIncrement.Text)
                .AgregarItemMenu("Prioridad", "PrioridadDisminuir", TlsMenuItemDecrement.Text)
                .AgregarItemMenu("Setup", TlsMenuItemSetUp.Text)
                .AgregarItemMenu("AnularPedido", TlsUnfilled.Text)
                .AgregarItemMenu("HabilitarPedido", TlsEnabled.Text)
                ' Cancelling, releasing a booking and customer invoice printing appear only for
                ' users who hold the matching resource. All other menu items are always added.
                If boolCancelOrdersLabels Then .AgregarItemMenu("CancelarPedido", r.GetString("TobOutboundOrdersCancelTls"))
                If boolReleaseOrderBookinng Then .AgregarItemMenu("ReleaseOrderBookinng", r.GetString("ReleaseOrderBookinngLbl"))
                .AgregarItemMenu("Copiar", r.GetString("AppCopyTls"))
                .AgregarItemMenu("ImpresionFacturas", r.GetString("AppPrintInvoiceLbl"))
                If boolOutboundOrdersPrintInvoiceVtuLabels Then .AgregarItemMenu("ImpresionFacturasvtu", r.GetString("AppInvoiceCustomerLbl"))
                ' The volumetry captions share one label and differ only in the suffix appended
                ' after a space.
                .AgregarItemMenu("VolumetryType4", r.GetString("AppTypeVolumetryLbl") & " 4")
                .AgregarItemMenu("VolumetryType5", r.GetString("AppTypeVolumetryLbl") & " 5")
                .AgregarItemMenu("VolumetryMaquila", r.GetString("AppTypeVolumetryLbl") & " " & r.GetString("TobOutboundOrdersMaquilaTls"))
            End With
        End Using
    End Sub

    ''' <summary>
    ''' The grid calls this when it needs data, for example when paging or sorting, and Initialize
    ''' is forwarded unchanged to Search.
    ''' </summary>
    Public Sub LoadDatos(Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
        Search(Initialize)
    End Sub

    ''' <summary>
    ''' Nothing is loaded here because no column is added as a combo box column.
    ''' </summary>
    Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeAdicion() Handles CCLDatagridControl1.CCLAbrirFormularioDeAdicion
        ' A new order opens in create mode with the user's label printing right. Saving with OK
        ' reruns the search from the first page so the new order can appear.
        If New CreateEditTobOutboundOrdersForm_Mod1(ctx, Util.ActionForm.CREAR, boolInboundOrdersPrintLabels).ShowDialog() = DialogResult.OK Then Search(True)
    End Sub

    Private Sub CCLDatagridControl1_CCLAbrirFormularioDeEdicion(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControl1.CCLAbrirFormularioDeEdicion
        ' The editor receives the selected row, which includes the hidden columns. After OK,
        ' Search(False) reloads without the reset to the first page that the create handler asks
        ' for.
        If New CreateEditTobOutboundOrdersForm_Mod1(ctx, Util.ActionForm.EDITAR, boolInboundOrdersPrintLabels, Row).ShowDialog() = DialogResult.OK Then Search(False)
    End Sub

End Class
