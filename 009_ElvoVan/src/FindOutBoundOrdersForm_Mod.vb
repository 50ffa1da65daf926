' Lets the user filter outbound orders for the current owner and depot, page through the matches
' in a grid control and pick rows, which come back to the caller as a list from ShowDialog.
' Loading the form defines the grid columns and starts a background worker that fetches states,
' outbound types and cities. The worker's completion handler binds those combos on the UI thread
' and only then enables the search button. Search reads every filter control and feeds the same
' filters to a list call and a count call so the grid can page. A separate customer dialog fills
' the store combo and swaps the pick button for a clear button, whose visibility Search reads as
' "customer chosen". The select button turns the chosen rows into new order objects and closes the
' form with an OK result.
Imports TorreVo
Imports FensaLia

Public Class FindOutBoundOrdersForm_Mod
    Implements CCLIDatagridControl

    ''' <summary>
    ''' Passed in by the caller. It supplies the owner and depot ids for the outbound-type, order
    ''' list, order count and carrier-type queries, and is handed on to the customer search form.
    ''' </summary>
    Private ctx As SecurityContext
    ''' <summary>
    ''' Created per form instance; its only use here is to build the additional-information DAO.
    ''' </summary>
    Private Context As ContextOutbound

    ''' <summary>
    ''' Created with the form and called both from the worker's DoWork, off the UI thread, and from
    ''' UI event handlers.
    ''' </summary>
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound()
    Private TmtAdittionalInformationDao As TmtAdittionalInformationDao

    'Se usa para recuperar el cliente seleccionado, en "Msd_Customers_Create_From_Select_Click" en "TmtCustomersFindForm"
    Private oCustomer As VMT_CUSTOMERS_VO1
    ''' <summary>
    ''' Filled by OrderSelect and returned by ShowDialog. It stays Nothing if the form closes before
    ''' a successful select, and is set back to Nothing when copying rows fails.
    ''' </summary>
    Private l As List(Of VOB_OUTBOUND_ORDERS_VO1)
    ''' <summary>
    ''' Initial state code, matched against OOS_CODE once the state combo is bound. Nothing selects
    ''' "0" instead, which Search reads as no state filter.
    ''' </summary>
    Private State As String
    Private MultiSelect As Boolean
    Private ViewSuggestOrders As Boolean
    Dim ckBox As CheckBox = New CheckBox()

    ''' <summary>
    ''' InitializeComponent must run before SetResources, because SetResources writes captions into
    ''' the designer's controls. The DAO is built here so it is ready before the worker's completion
    ''' handler asks it for carrier types. Data loading waits for the Load event.
    ''' </summary>
    Sub New(ByRef _ctx As SecurityContext, Optional ByVal State As String = Nothing, Optional ByVal MultiSelect As Boolean = False, Optional ByVal ViewSuggestOrders As Boolean = False)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.ctx = _ctx
        Context = New ContextOutbound()
        SetResources()
        Me.State = State
        Me.MultiSelect = MultiSelect
        Me.TmtAdittionalInformationDao = New TmtAdittionalInformationDao(Context)
        Me.ViewSuggestOrders = ViewSuggestOrders
    End Sub
    ''' <summary>
    ''' Reads every caption from the language resource file. The Using block disposes the resource
    ''' set once all texts are set. A key that is missing from the file makes GetString return
    ''' Nothing, which leaves that caption empty.
    ''' </summary>
    Private Sub SetResources()
        Using myResourceSet As New Resources.ResXResourceSet(My.Resources.langFile)
            'Titulo del Formulario

            Me.Text = myResourceSet.GetString("TobOutboundOrdersFrmLbl")
            Me.LblTitle.Text = myResourceSet.GetString("TobOutboundOrdersFindLbl")

            'Botones
            Me.BtnSearch.Text = myResourceSet.GetString("AppSearchBtn")
            Me.BtnSelect.Text = myResourceSet.GetString("AppSelectBtn")
            Me.BtnClose.Text = myResourceSet.GetString("AppCloseBtn")
            'Labels
            Me.ChkOnlyCopy.Text = myResourceSet.GetString("TobOutboundOrdersOnlyCopyLbl")
            Me.LblId.Text = myResourceSet.GetString("TobOutboundOrdersIdLbl")
            Me.LblDocument.Text = myResourceSet.GetString("TobOutboundOrdersDocumentLbl")
            Me.LblPurchaseOrder.Text = myResourceSet.GetString("TobOutboundOrdersPurchaseOrderLbl")
            Me.LblOutboundType.Text = myResourceSet.GetString("TobOutboundOrdersOutboundTypeLbl")
            Me.LblCustomer.Text = myResourceSet.GetString("TobOutboundOrdersCustomerLbl")
            Me.LblStore.Text = myResourceSet.GetString("TobOutboundOrdersStoreLbl")
            Me.LblCity.Text = myResourceSet.GetString("TobOutboundOrdersCityStoreLbl")
            Me.LblServiceDate.Text = myResourceSet.GetString("TobOutboundOrdersServiceDateLbl")
            Me.LblServiceDateMin.Text = myResourceSet.GetString("TobOutboundOrdersServiceDateMinLbl")
            Me.LblServiceDateMax.Text = myResourceSet.GetString("TobOutboundOrdersServiceDateMaxLbl")

            Me.LblState.Text = myResourceSet.GetString("TobOutboundOrdersStateLbl")
            LblPathMenu.Text = myResourceSet.GetString("TobOutboundOrdersFindPathMenuLbl")
            LblCarrierType.Text = myResourceSet.GetString("TobOutboundOrdersCrtName")
            lblTrackingNumber.Text = myResourceSet.GetString("TobOutboundOrdersTrackingNumber")
        End Using
    End Sub
    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses below attach DoWork and RunWorkerCompleted
    ''' to this worker.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker = New System.ComponentModel.BackgroundWorker()
    Public Sub StartWorker1()
        ' RunWorkerAsync throws while the worker is busy, so a second call during loading is
        ' ignored; it does not queue another run.
        If BackgroundWorker1.IsBusy Then
            Return
        End If
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' These three lists are written by DoWork and read by RunWorkerCompleted. The completion event
    ''' is raised only after DoWork has finished, so the handler sees the fetched lists.
    ''' </summary>
    Private OutboundTypes As List(Of TMT_OUTBOUND_TYPES_VL)
    Private OutboundStates As List(Of TMT_OUTBOUNDORDER_STATES_VL)
    Private Cities As List(Of TMT_CITIES_VL)

    ''' <summary>
    ''' Runs off the UI thread, so it only fills fields and touches no controls. A failure is
    ''' written to debug output and passed on to RunWorkerCompleted, which shows it.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            OutboundStates = ServiceOutbound.TobOutboundOrdersGetStates()
            OutboundTypes = ServiceOutbound.TmtOutboundTypesGetCList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
            Cities = ServiceOutbound.TmtCitiesGetCList(0, "I")
        Catch ex As Exception
            Debug.Write(ex.Message)
            ' A bare Throw keeps the original stack trace of the exception that the worker hands
            ' on as e.Error.
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Runs on the thread that started the worker, here the UI thread, so the combos are bound here
    ''' rather than in DoWork. A failure of the worker is shown and binds no combo. A single Try
    ''' means the first failure here, such as SelectedIndex 0 on an empty list, is only logged and
    ''' leaves every later combo unbound; an owner with no carrier types is such a case.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then
                TorreVo.CCLUtilidades.ShowError(e.Error)
                Return
            End If
            ' Each combo is bound to an array built from its list. SelectedIndex 0 selects the
            ' first entry, and it throws if the list came back empty.
            CmbOutboundTypes.DataSource = OutboundTypes.ToArray()
            CmbOutboundTypes.DisplayMember = "OBT_DESCRIPTION"
            CmbOutboundTypes.ValueMember = "OBT_ID"
            CmbOutboundTypes.SelectedIndex = 0

            CmbState.DataSource = OutboundStates.ToArray()
            CmbState.DisplayMember = "OOS_DESCRIPTION"
            CmbState.ValueMember = "OOS_CODE"

            ' If State holds a code that no item has, no state is selected from it.
            If State IsNot Nothing Then
                CmbState.SelectedValue = State
            Else
                CmbState.SelectedValue = "0"
            End If

            CmbCity.DataSource = Cities.ToArray()
            CmbCity.DisplayMember = "CIT_NAME"
            CmbCity.ValueMember = "CIT_ID"
            CmbCity.SelectedIndex = 0

            ' Unlike the other lookups, the carrier types are fetched here on the UI thread
            ' through the DAO, not in the worker.
            CmbCarrierType.DataSource = TmtAdittionalInformationDao.GetCList(ctx.Owner.OWN_ID).ToArray()
            CmbCarrierType.DisplayMember = "CRT_NAME"
            CmbCarrierType.ValueMember = "CRT_ID"
            CmbCarrierType.SelectedIndex = 0
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        Finally
            ' This Finally block also runs after the early Return on a worker error. The search
            ' button is therefore re-enabled on every path out of this handler.
            Me.Cursor = Cursors.Default
            Me.BtnSearch.Enabled = True
            Me.TxtId.Focus()
        End Try
    End Sub
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Initialize goes to the grid's start-record call. The button and the Enter key pass True; the
    ''' grid's own data request passes False.
    ''' </summary>
    Private Sub Search(Initialize As Boolean)
        Try
            Dim CustomerID As Long = 0
            Dim OutboundTypeId As Long = 0
            Dim ID As Long = 0
            Dim StateCode As String = ""
            Dim carrierTypeId As Long

            ' The button is disabled for the length of the query and re-enabled in Finally,
            ' whether the query succeeds or fails.
            BtnSearch.Enabled = False
            Cursor.Current = Cursors.WaitCursor

            'Si ingresan un Id; el CCLDatagridControl de los datos vuelve a ser cargado con solo el Id ingresado
            If Not TxtId.Text.Trim() = "" Then
                ' Text that cannot be parsed as a Long makes Long.Parse throw. The Catch below
                ' then shows the error, and no query runs.
                ID = Long.Parse(TxtId.Text)
            End If

            ' ShowCharBtns(2) shows this button right after oCustomer is set, and clearing hides
            ' it again. The customer filter therefore follows the button's visibility, not whether
            ' oCustomer is Nothing.
            If BtnCustomersSupr.Visible = True Then
                CustomerID = oCustomer.CST_ID
            End If

            ' SelectedValue is an Object, so this comparison and the assignment rely on implicit
            ' conversion. "0" leaves StateCode as the empty string.
            If CmbState.SelectedValue <> "0" Then
                StateCode = CmbState.SelectedValue
            End If

            ' An outbound type whose value converts to "0" leaves OutboundTypeId at 0, the same as
            ' when no type is picked.
            If CmbOutboundTypes.SelectedValue <> "0" Then
                OutboundTypeId = CmbOutboundTypes.SelectedValue
            End If

            ' The first carrier entry is never used as a filter, whatever its value. For example,
            ' picking the third entry sends its CRT_ID; picking the first leaves carrierTypeId at
            ' its default of 0.
            If CmbCarrierType.SelectedIndex > 0 Then
                carrierTypeId = CmbCarrierType.SelectedValue
            End If

            ' Six range bounds follow: a from and a to for each of the three service date columns
            ' that the grid shows.
            Dim serviceDateFrom As DateTime = Util.CTypeDateString(TxtServiceDateFrom.Text, Nothing)
            Dim serviceDateTo As DateTime = Util.CTypeDateString(TxtServiceDateTo.Text, Nothing)

            Dim serviceDateMinFrom As DateTime = Util.CTypeDateString(TxtServiceDateMinFrom.Text, Nothing)
            Dim serviceDateMinTo As DateTime = Util.CTypeDateString(TxtServiceDateMinTo.Text, Nothing)

            Dim serviceDateMaxFrom As DateTime = Util.CTypeDateString(TxtServiceDateMaxFrom.Text, Nothing)
            Dim serviceDateMaxTo As DateTime = Util.CTypeDateString(TxtServiceDateMaxTo.Text, Nothing)

            ' The list call also takes the paging start, the page size and the grid's sort. The
            ' count call gets the same filters without paging, so the grid can show one page and
            ' know the total. A new filter must go to both calls, or the count will not match the
            ' rows.
            Me.CCLDatagridControl1.DataSource(Of VOB_OUTBOUND_ORDERS_VO1)(ServiceOutbound.TobOutboundOrdersGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtDocument.Text,
                  CustomerID, StateCode, serviceDateFrom, serviceDateTo, OutboundTypeId, CmbStores.SelectedValue, Long.Parse(CmbCity.SelectedValue),
                  serviceDateMinFrom, serviceDateMinTo, serviceDateMaxFrom, serviceDateMaxTo, Nothing, Nothing, Nothing, Me.CCLDatagridControl1.CCLPaginacionRegistroInicial(Initialize), Me.CCLDatagridControl1.CCLPaginacionCantidadRegistros, Me.CCLDatagridControl1.CCLOrdenamiento(""), ID, ChkOnlyCopy.Checked, TxtPurchaseOrder.Text, Nothing, Nothing, Nothing, Nothing, carrierTypeId, TxtTrackingNumber.Text, Nothing, Nothing),
                  ServiceOutbound.TobOutboundOrdersCountGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtDocument.Text, CustomerID, StateCode, serviceDateFrom, serviceDateTo, OutboundTypeId,
                  CmbStores.SelectedValue, Long.Parse(CmbCity.SelectedValue), serviceDateMinFrom, serviceDateMinTo, serviceDateMaxFrom, serviceDateMaxTo, Nothing, Nothing, Nothing, ID, ChkOnlyCopy.Checked, TxtPurchaseOrder.Text, Nothing, Nothing, Nothing, Nothing, carrierTypeId, TxtTrackingNumber.Text, Nothing, Nothing))

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
            Debug.WriteLine(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
            Me.BtnSearch.Enabled = True
        End Try
    End Sub


    ''' <summary>
    ''' Hides the base ShowDialog with a version that blocks on the modal form and then returns the
    ''' rows chosen by OrderSelect. It returns Nothing when the form closes without a selection.
    ''' </summary>
    Public Function ShowDialog() As List(Of VOB_OUTBOUND_ORDERS_VO1)
        MyBase.ShowDialog()
        Return l
    End Function

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        Search(True)
    End Sub

    ''' <summary>
    ''' The search button stays disabled until RunWorkerCompleted re-enables it, so no search can
    ''' run before the filter combos are bound. The wait cursor set here is reset in that same
    ''' handler.
    ''' </summary>
    Private Sub FindOutBoundOrdersForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False

            ' The integer 500 is converted to text in the grid's page-size combo before any query
            ' asks the grid for its page size.
            CCLDatagridControl1.CCLComboBoxPaginacion.Text = 500
            LoadColumnas()
            LoadBotonesPersonalizados()

            StartWorker1()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            TxtId.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Action 1 shows only the pick-customer button and Action 2 shows only the clear button. Any
    ''' other value hides both.
    ''' </summary>
    Private Sub ShowCharBtns(Action As Long)
        Try
            BtnCustomers.Visible = False
            BtnCustomersSupr.Visible = False
            Select Case Action
                Case 1
                    BtnCustomers.Visible = True
                Case 2
                    BtnCustomersSupr.Visible = True
            End Select
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    '-----------------------------------------------
    ' CUSTOMERS - TmtCustomersFindForm
    '-----------------------------------------------
    Private Sub BtnCustomers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCustomers.Click
        Try
            Dim CustomerSearchForm As New TmtCustomersFindForm(ctx)
            ' oCustomer keeps whatever the dialog returned, even on cancel. In that case
            ' ShowCharBtns(1) hides the clear button, so Search ignores the customer.
            oCustomer = CustomerSearchForm.ShowDialog()
            If (oCustomer IsNot Nothing) AndAlso
                (CustomerSearchForm.DialogResult = Windows.Forms.DialogResult.OK) Then

                LblCustomerValue.Text = oCustomer.CST_NAME
                ShowCharBtns(2)

                ' The stores are reloaded for each chosen customer. A customer with no stores
                ' makes SelectedIndex 0 throw; the Catch shows the error after the label and
                ' buttons have already been updated.
                CmbStores.DataSource = ServiceOutbound.TmtStoresGetCList(oCustomer.CST_ID).ToArray()
                CmbStores.DisplayMember = "STR_NAME"
                CmbStores.ValueMember = "STR_ID"
                CmbStores.SelectedIndex = 0
            Else
                ShowCharBtns(1)
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    Private Sub BtnCustomersSupr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCustomersSupr.Click
        ' Clearing the customer also empties the store combo, so no store of the previous customer
        ' stays selected.
        oCustomer = Nothing
        LblCustomerValue.Text = ""
        CmbStores.DataSource = (New List(Of TMT_STORES_VL)).ToArray()
        ShowCharBtns(1)

    End Sub
    Private Sub TxtId_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtId.KeyPress
        Try
            ' When the helper returns True, setting Handled drops the keystroke before it reaches
            ' the box. Paste does not go through KeyPress, which is why Search still guards
            ' Long.Parse.
            e.Handled = Util.TxtOnlyNumber(e.KeyChar, Nothing)
        Catch ex As Exception
            Throw
        End Try
    End Sub

#Region ""
    ''' <summary>
    ''' One handler serves three text boxes. Enter in the Id, document or purchase order box starts
    ''' a fresh search, the same as the button.
    ''' </summary>
    Private Sub TxtId_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtId.KeyUp, TxtDocument.KeyUp, TxtPurchaseOrder.KeyUp
        If e.KeyValue = Windows.Forms.Keys.Enter Then
            Search(True)
        End If
    End Sub

#End Region

    Public Sub LoadBotonesPersonalizados() Implements TorreVo.CCLIDatagridControl.LoadBotonesPersonalizados

    End Sub
    ''' <summary>
    ''' Registers each grid column under the property name of the order object. That name is also
    ''' the cell key OrderSelect reads back, so a name changed here must be changed there too. Only
    ''' OBO_ID sorts descending by default.
    ''' </summary>
    Public Sub LoadColumnas() Implements TorreVo.CCLIDatagridControl.LoadColumnas

        Try
            '---------------------------------
            ' AGREGO COLUMNAS
            '---------------------------------
            Using myResourceSet As New Resources.ResXResourceSet(My.Resources.langFile)
                'namedatagridview, cabeceracolumna, visible, Type, tipodetextbox, leer, escribir, validarrepetido, OrderByMode, permitefiltrar, enlace, anchocolumna, tipodeletra, decimales, permitirnegativos, permiteminutos, rangorelativoinferior, rangorelativosuperior, ColumnaEnlace

                'TOB_OUTBOUND_ORDERS - VOB_OUTBOUND_ORDERS_VO1

                CCLDatagridControl1.AgregarColumnas("OBO_ID", myResourceSet.GetString("TobOutboundOrdersIdLbl"), True, GetType(System.Int64), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Descendente, True, False, 90, TorreVo.Controls.TipoDeLetra.LetraIzq, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("OBO_ORDER", myResourceSet.GetString("TobOutboundOrdersDocumentLbl"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 130, TorreVo.Controls.TipoDeLetra.LetraIzq, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("OBO_PURCHASE_ORDER", myResourceSet.GetString("TobOutboundOrdersPurchaseOrderLbl"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 130, TorreVo.Controls.TipoDeLetra.LetraIzq, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("CIT_NAME", myResourceSet.GetString("TobOutboundOrdersCityStoreLbl"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 130, TorreVo.Controls.TipoDeLetra.LetraIzq, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("OBO_CREATED_ON", myResourceSet.GetString("AudCreatedOnLbl"), True, GetType(System.DateTime), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 120, TorreVo.Controls.TipoDeLetra.LetraIzq, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("CST_NAME", myResourceSet.GetString("TobOutboundOrdersCustomerLbl"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 180, TorreVo.Controls.TipoDeLetra.LetraIzq, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("OBO_ORDER_DATE", myResourceSet.GetString("TobOutboundOrdersOrderDateLbl"), True, GetType(System.DateTime), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 130, TorreVo.Controls.TipoDeLetra.LetraIzq, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("OBT_DESCRIPTION", myResourceSet.GetString("TobOutboundOrdersOutboundTypeLbl"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 120, TorreVo.Controls.TipoDeLetra.LetraIzq, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("OOS_DESCRIPTION", myResourceSet.GetString("TobOutboundOrdersStateLbl"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 110, TorreVo.Controls.TipoDeLetra.LetraIzq, 0, False, False, "A", "I")

                CCLDatagridControl1.AgregarColumnas("OBO_SERVICE_DATE", myResourceSet.GetString("TobOutboundOrdersServiceDateLbl"), True, GetType(System.DateTime), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 130, TorreVo.Controls.TipoDeLetra.LetraIzq, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("OBO_SERVICE_DATE_MIN", myResourceSet.GetString("TobOutboundOrdersServiceDateMinLbl"), True, GetType(System.DateTime), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 140, TorreVo.Controls.TipoDeLetra.LetraIzq, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("OBO_SERVICE_DATE_MAX", myResourceSet.GetString("TobOutboundOrdersServiceDateMaxLbl"), True, GetType(System.DateTime), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 140, TorreVo.Controls.TipoDeLetra.LetraIzq, 0, False, False, "A", "I")

                ' TMT_STORES - VMT_STORES_VL
                CCLDatagridControl1.AgregarColumnas("STR_NAME", myResourceSet.GetString("TobOutboundOrdersStoreLbl"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 130, TorreVo.Controls.TipoDeLetra.LetraIzq, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("STR_ADDRESS", myResourceSet.GetString("TobOutboundOrdersAddresStoreLbl"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 110, TorreVo.Controls.TipoDeLetra.LetraIzq, 0, False, False, "A", "I")

                CCLDatagridControl1.AgregarColumnas("OBO_NOTE", myResourceSet.GetString("TobOutboundOrdersNoteLbl"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 130, TorreVo.Controls.TipoDeLetra.LetraIzq, 0, False, False, "A", "I")
                CCLDatagridControl1.AgregarColumnas("OBO_ROOT_ID", myResourceSet.GetString("TobOutboundOrdersCopyOfLbl"), True, GetType(System.Int64), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 130, TorreVo.Controls.TipoDeLetra.LetraIzq, 0, False, False, "A", "I")
                ' CARRIER TYPE
                CCLDatagridControl1.AgregarColumnas("CRT_NAME", myResourceSet.GetString("TobOutboundOrdersCrtName"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 130, TorreVo.Controls.TipoDeLetra.LetraIzq, 0, False, False, "A", "I")
                ' TRACKING NUMBER
                CCLDatagridControl1.AgregarColumnas("OBO_TRACKING_NUMBER", myResourceSet.GetString("TobOutboundOrdersTrackingNumber"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 130, TorreVo.Controls.TipoDeLetra.LetraIzq, 0, False, False, "A", "I")
                ' AUDITABLE
                Me.CCLDatagridControl1.AgregarColumnas("OBO_CREATED_BY", myResourceSet.GetString("AudCreatedByLbl"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.Estandar, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, True, False, 130, TorreVo.Controls.TipoDeLetra.LetraIzq, 0, False, False, "A", "I")

            End Using
        Catch ex As Exception
            ' This rethrows to the Load handler's Catch, which shows the error; the worker is then
            ' never started.
            Throw ex
        End Try
    End Sub
    Public Sub LoadDatos(ByVal Initialize As Boolean) Implements TorreVo.CCLIDatagridControl.LoadDatos

        Try

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Public Sub LoadDetalleColumnasTipoComboBox() Implements TorreVo.CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
        Try

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Raised by the grid itself when it needs data. Passing False separates these calls from
    ''' user-started searches.
    ''' </summary>
    Private Sub CCLDatagridControl1_CCLConsultarDatos(ByVal dtgControl As CCLDatagridControl) Handles CCLDatagridControl1.CCLConsultarDatos
        Try
            Search(False)
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
        Try
            OrderSelect()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a new order object per selected row from the cell values. With no rows selected the
    ''' list is empty, but DialogResult is still OK, so the caller gets an empty list rather than
    ''' Nothing.
    ''' </summary>
    Private Sub OrderSelect()

        Try
            l = New List(Of VOB_OUTBOUND_ORDERS_VO1)

            Dim o As VOB_OUTBOUND_ORDERS_VO1 = Nothing

            For Each dr As DataGridViewRow In Me.CCLDatagridControl1.CCLDataGridView.SelectedRows

                o = New VOB_OUTBOUND_ORDERS_VO1

                ' A cell value that cannot be converted to Long, Date or String throws here, and
                ' the Catch discards the partly filled list.
                o.OBO_ID = CType(dr.Cells("OBO_ID").Value, Long)
                o.OBO_ORDER = CType(dr.Cells("OBO_ORDER").Value, String)
                o.OBO_PURCHASE_ORDER = CType(dr.Cells("OBO_PURCHASE_ORDER").Value, String)
                o.CIT_NAME = CType(dr.Cells("CIT_NAME").Value, String)
                o.OBO_CREATED_ON = CType(dr.Cells("OBO_CREATED_ON").Value, Date)
                o.CST_NAME = CType(dr.Cells("CST_NAME").Value, String)
                o.OBO_ORDER_DATE = CType(dr.Cells("OBO_ORDER_DATE").Value, Date)
                o.OBT_DESCRIPTION = CType(dr.Cells("OBT_DESCRIPTION").Value, String)
                o.OOS_DESCRIPTION = CType(dr.Cells("OOS_DESCRIPTION").Value, String)

                ' These three dates and OBO_ROOT_ID are converted to nullable types, so they can
                ' hold Nothing where the other date fields cannot.
                o.OBO_SERVICE_DATE = CType(Util.GetDataGridViewCellValue(dr.Cells("OBO_SERVICE_DATE")), Date?)
                o.OBO_SERVICE_DATE_MIN = CType(Util.GetDataGridViewCellValue(dr.Cells("OBO_SERVICE_DATE_MIN")), Date?)
                o.OBO_SERVICE_DATE_MAX = CType(Util.GetDataGridViewCellValue(dr.Cells("OBO_SERVICE_DATE_MAX")), Date?)

                o.STR_NAME = CType(dr.Cells("STR_NAME").Value, String)
                o.STR_ADDRESS = CType(dr.Cells("STR_ADDRESS").Value, String)

                o.OBO_NOTE = CType(dr.Cells("OBO_NOTE").Value, String)
                o.OBO_ROOT_ID = CType(dr.Cells("OBO_ROOT_ID").Value, Long?)
                o.OBO_CREATED_BY = CType(dr.Cells("OBO_CREATED_BY").Value, String)

                l.Add(o)

            Next

            ' Setting DialogResult on a modal form closes it once the click handler returns, so
            ' the list above is filled before the caller's ShowDialog resumes.
            DialogResult = DialogResult.OK

        Catch ex As Exception
            ' Setting l to Nothing keeps a partial list from reaching the caller. Throw passes the
            ' error to BtnSelect_Click, which shows it; the form stays open because DialogResult
            ' was not set.
            l = Nothing
            Throw
        End Try

    End Sub

End Class
