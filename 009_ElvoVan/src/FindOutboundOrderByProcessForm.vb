' Lets the user filter outbound orders (by process, order id, document, customer, store, city,
' dates, type, state, carrier type and tracking number), page through the matches in a grid and
' return the chosen orders. Load starts a background worker that fetches the states, outbound
' types and cities. Its completion handler binds the combo boxes, builds the grid columns, sets
' the default sort column and only then turns the search button on. Search queries one page of
' rows plus a total count, and the navigator buttons move the page offset. OrderSelect fills
' SelectedOrders, which the shadowing ShowDialog returns once the modal dialog closes.
Imports FensaLia
Public Class FindOutboundOrderByProcessForm
    ''' <summary>
    ''' Session context whose Owner and Depot ids scope every list and search query made by this
    ''' form.
    ''' </summary>
    Private ctx As SecurityContext
    ''' <summary>
    ''' Created once in the constructor and handed to TmtAdittionalInformationDao, so the
    ''' carrier-type lookup shares it.
    ''' </summary>
    Private Context As ContextOutbound
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    Private TmtAdittionalInformationDao As TmtAdittionalInformationDao
    Private oCustomer As VMT_CUSTOMERS_VO1
    ''' <summary>
    ''' Result handed back by ShowDialog; stays Nothing until OrderSelect runs, so closing the
    ''' dialog any other way returns Nothing.
    ''' </summary>
    Private SelectedOrders As List(Of VOB_OUTBOUND_ORDERS_VO1)
    ''' <summary>
    ''' Optional state code passed by the caller; RunWorkerCompleted preselects it in CmbState
    ''' instead of the "0" entry.
    ''' </summary>
    Private State As String
    ''' <summary>
    ''' When True the grid gets a "Chk" check-box column and a header check box, and OrderSelect
    ''' returns every checked row instead of the selected one.
    ''' </summary>
    Private MultiSelect As Boolean
    ''' <summary>
    ''' Header "select all" box; it is placed over the grid and wired up only in multi-select mode.
    ''' </summary>
    Private ckBox As New CheckBox

    Public Sub New(ByRef _ctx As SecurityContext, Optional State As String = Nothing, Optional MultiSelect As Boolean = False)
        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx
        ' Context must exist before the Dao below is built, because the Dao receives it.
        Context = New ContextOutbound
        ' Runs after InitializeComponent, because the labels and buttons it captions must already
        ' exist.
        SetResources()
        Me.State = State
        Me.MultiSelect = MultiSelect
        TmtAdittionalInformationDao = New TmtAdittionalInformationDao(Context)
    End Sub
    Private Sub SetResources()

        Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = rm.GetString("TobOutboundOrdersFrmLbl")
            LblTitle.Text = rm.GetString("TobOutboundOrdersFindLbl")
            BtnSearch.Text = rm.GetString("AppSearchBtn")
            BtnSelect.Text = rm.GetString("AppSelectBtn")
            BtnClose.Text = rm.GetString("AppCloseBtn")
            LblProcess.Text = rm.GetString("TobProcessIdLbl")
            LblId.Text = rm.GetString("TobOutboundOrdersIdLbl")
            LblDocument.Text = rm.GetString("TobOutboundOrdersDocumentLbl")
            LblPurchaseOrder.Text = rm.GetString("TobOutboundOrdersPurchaseOrderLbl")
            LblOutboundType.Text = rm.GetString("TobOutboundOrdersOutboundTypeLbl")
            LblCustomer.Text = rm.GetString("TobOutboundOrdersCustomerLbl")
            LblStore.Text = rm.GetString("TobOutboundOrdersStoreLbl")
            LblCity.Text = rm.GetString("TobOutboundOrdersCityStoreLbl")
            LblServiceDate.Text = rm.GetString("TobOutboundOrdersServiceDateLbl")
            LblServiceDateMin.Text = rm.GetString("TobOutboundOrdersServiceDateMinLbl")
            LblServiceDateMax.Text = rm.GetString("TobOutboundOrdersServiceDateMaxLbl")
            LblState.Text = rm.GetString("TobOutboundOrdersStateLbl")
            LblPathMenu.Text = rm.GetString("TobOutboundOrdersFindPathMenuLbl")
            LblCarrierType.Text = rm.GetString("TobOutboundOrdersCrtName")
            lblTrackingNumber.Text = rm.GetString("TobOutboundOrdersTrackingNumber")
        End Using
    End Sub

    Private Sub ApplyCustomStyleDG1()
        For Each column As DataGridViewColumn In DataGridView1.Columns
            column.Visible = False
        Next
        ' The "Chk" column exists only in this branch, so ckBox_CheckedChanged and the
        ' multi-select path of OrderSelect depend on it.
        If MultiSelect Then
            ckBox.Checked = False
            ' Obtenemos la posición de referencia de la primera celda
            Dim r As Rectangle = DataGridView1.GetCellDisplayRectangle(0, -1, True)
            ' The X position is half of column 0's width minus the header rectangle's width, and Y
            ' is fixed at 4 pixels from the top of the header.
            r.Location = New Point(CInt((DataGridView1.Columns(0).Width / 2) - r.Width), 4)
            ckBox.Size = New Size(16, 16)
            ckBox.Location = r.Location
            AddHandler ckBox.CheckedChanged, AddressOf ckBox_CheckedChanged
            DataGridView1.Controls.Add(ckBox)

            'Add a CheckBox Column to the DataGridView at the first position.
            Dim checkBoxColumn As DataGridViewCheckBoxColumn = New DataGridViewCheckBoxColumn()
            ' Columns.Add appends the column at the end; DisplayIndex 0 below is what moves it to
            ' the left edge on screen.
            DataGridView1.Columns.Add(checkBoxColumn)
            'Set the HeaderText and properties of the CheckBoxColumn.
            checkBoxColumn.HeaderText = ""
            checkBoxColumn.Name = "Chk"
            checkBoxColumn.Width = 40
            checkBoxColumn.DisplayIndex = 0

        End If

        ' Full-row selection makes SelectedRows non-empty whenever a cell is clicked, which is
        ' what SelectionChanged and the single-select path of OrderSelect check.
        Me.DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
            ' Each call passes a data column name, a caption from the resource file, a width and
            ' an order number; the numbers run from 1 to 18, leaving display position 0 to the
            ' check-box column.
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_ID", rm.GetString("TobOutboundOrdersIdLbl"), 90, 1, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_ORDER", rm.GetString("TobOutboundOrdersDocumentLbl"), 100, 2, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_PURCHASE_ORDER", rm.GetString("TobOutboundOrdersPurchaseOrderLbl"), 100, 3, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "CIT_NAME", rm.GetString("TobOutboundOrdersCityStoreLbl"), 100, 4, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_CREATED_ON", rm.GetString("AudCreatedOnLbl"), 120, 5, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "CST_NAME", rm.GetString("TobOutboundOrdersCustomerLbl"), 180, 6, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_ORDER_DATE", rm.GetString("TobOutboundOrdersOrderDateLbl"), 100, 7, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBT_DESCRIPTION", rm.GetString("TobOutboundOrdersOutboundTypeLbl"), 120, 8, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OOS_DESCRIPTION", rm.GetString("TobOutboundOrdersStateLbl"), 60, 9, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_SERVICE_DATE", rm.GetString("TobOutboundOrdersServiceDateLbl"), 100, 10, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_SERVICE_DATE_MIN", rm.GetString("TobOutboundOrdersServiceDateMinLbl"), 140, 11, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_SERVICE_DATE_MAX", rm.GetString("TobOutboundOrdersServiceDateMaxLbl"), 140, 12, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "STR_NAME", rm.GetString("TobOutboundOrdersStoreLbl"), 100, 13, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "STR_ADDRESS", rm.GetString("TobOutboundOrdersAddresStoreLbl"), 90, 14, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_NOTE", rm.GetString("TobOutboundOrdersNoteLbl"), 120, 15, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_ROOT_ID", rm.GetString("TobOutboundOrdersCopyOfLbl"), 100, 16, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "PRO_ID", rm.GetString("TobProcessIdLbl"), 100, 17, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OBO_CREATED_BY", rm.GetString("AudCreatedByLbl"), 100, 18, True, Nothing)
        End Using

        ' Default sort column for Search; it has to be set here, before any search runs, or
        ' Search's Columns(SelectedColumnName) lookup has nothing to look up.
        SelectedColumnName = DataGridView1.Columns("OBO_ID").Name

    End Sub
    ''' <summary>
    ''' Copies the header box's state into the "Chk" cell of every row that is loaded, so it only
    ''' affects the current page.
    ''' </summary>
    Private Sub ckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        For y As Integer = 0 To DataGridView1.RowCount - 1
            DataGridView1.Rows(y).Cells("Chk").Value = ckBox.Checked
        Next
        ' Commits the cell edit in progress so a checked cell isn't left in edit mode with its old
        ' value.
        DataGridView1.EndEdit()
    End Sub

    ''' <summary>
    ''' Its DoWork runs off the UI thread and only fills the three lists below; RunWorkerCompleted
    ''' reads them back on the UI thread.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Dim OutboundTypes As List(Of TMT_OUTBOUND_TYPES_VL)
    Dim OutboundStates As List(Of TMT_OUTBOUNDORDER_STATES_VL)
    Dim Cities As List(Of TMT_CITIES_VL)
    ''' <summary>
    ''' The IsBusy guard means a second call while the lists are still loading does nothing, instead
    ''' of raising the exception RunWorkerAsync throws when the worker is busy.
    ''' </summary>
    Public Sub StartWorker1()

        'Check to see if the background process is currently busy running a previous task.
        If Not Me.BackgroundWorker1.IsBusy Then
            'Start the asynchronous BackgroundWorker task running (placing this call inside the If Not statement protects against the task already running).
            Me.BackgroundWorker1.RunWorkerAsync()
        End If

    End Sub
    ''' <summary>
    ''' Runs on the worker thread and only fills the lists; the combo boxes are bound in
    ''' RunWorkerCompleted on the UI thread. If a call fails, the error is passed on to
    ''' RunWorkerCompleted, which shows it, and the Finally there still restores the cursor and the
    ''' search button.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' None of these calls touch a control, which is why they can run on the worker thread.
            OutboundStates = ServiceOutbound.TobOutboundOrdersGetStates
            OutboundTypes = ServiceOutbound.TmtOutboundTypesGetCList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
            ' The arguments 0 and "I" are passed to the city query exactly as written.
            Cities = ServiceOutbound.TmtCitiesGetCList(0, "I")
        Catch ex As Exception
            Diagnostics.Debug.Write(ex.Message)
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' A failure in DoWork arrives here as e.Error; the combo boxes stay unbound, and the
            ' Finally below still re-enables searching.
            If e.Error IsNot Nothing Then
                TorreVo.CCLUtilidades.ShowError(e.Error)
                Return
            End If
            CmbOutboundTypes.DataSource = OutboundTypes.ToArray
            CmbOutboundTypes.DisplayMember = "OBT_DESCRIPTION"
            CmbOutboundTypes.ValueMember = "OBT_ID"
            ' SelectedIndex = 0 throws on an empty list; that is caught below and only written to
            ' the debug output, and the remaining combo boxes and the grid stay unbound.
            CmbOutboundTypes.SelectedIndex = 0

            CmbState.DataSource = OutboundStates.ToArray
            CmbState.DisplayMember = "OOS_DESCRIPTION"
            CmbState.ValueMember = "OOS_CODE"
            If State IsNot Nothing Then
                CmbState.SelectedValue = State
            Else
                ' "0" is the value Search treats as "no state filter", leaving its State argument
                ' empty.
                CmbState.SelectedValue = "0"
            End If

            CmbCity.DataSource = Cities.ToArray
            CmbCity.DisplayMember = "CIT_NAME"
            CmbCity.ValueMember = "CIT_ID"
            CmbCity.SelectedIndex = 0

            ' Unlike the other lists, the carrier types are loaded here on the UI thread through
            ' the Dao, filtered by the owner id.
            CmbCarrierType.DataSource = TmtAdittionalInformationDao.GetCList(ctx.Owner.OWN_ID).ToArray
            CmbCarrierType.DisplayMember = "CRT_NAME"
            CmbCarrierType.ValueMember = "CRT_ID"
            CmbCarrierType.SelectedIndex = 0

            ' Binding an empty list of VOB_OUT_PRO_ORDERLINES_VO1 makes the grid generate that
            ' type's columns, so ApplyCustomStyleDG1 has columns to hide and style before the
            ' first search.
            DataGridView1.DataSource = New List(Of VOB_OUT_PRO_ORDERLINES_VO1)
            ApplyCustomStyleDG1()
        Catch ex As Exception
            Diagnostics.Debug.WriteLine(ex.Message)
        Finally
            ' Ends the wait cursor and disabled search button set in Load, whether the binding
            ' succeeded or not.
            Me.Cursor = Cursors.Default
            BtnSearch.Enabled = True
            TxtId.Focus()
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
    Private SelectedColumnName As String
    Private SortGlyphDirection As SortOrder = SortOrder.None
    ''' <summary>
    ''' Range is the page size, CurrentIndex is the zero-based offset of the current page, and
    ''' EstimatedRowCount is the total from the last count query; -1 means no search has run yet,
    ''' and InitializeNavigator then leaves the range label empty.
    ''' </summary>
    Private Range As Long = 100, CurrentIndex As Long = 0, EstimatedRowCount As Long = -1
    ''' <summary>
    ''' Initialize = True restarts at the first page (new search or new sort); False reloads the
    ''' page at the current CurrentIndex, as the navigator buttons need.
    ''' </summary>
    Private Sub Search(Initialize As Boolean)
        Try
            ' Zero and empty-string values mean that filter is left out of the query.
            Dim IdCustomer As Long = 0, OutboundTypeId As Long = 0, IdOrder As Long = 0, State As String = "", CarrierTypeId As Long = 0
            ' Long.Parse throws on text that isn't a number; the Catch below shows the error, and
            ' no query is made.
            If Not TxtId.Text.Trim = "" Then IdOrder = Long.Parse(TxtId.Text)
            ' The clear-customer button is visible only after a customer has been picked (see
            ' ShowCharBtns), so it marks that oCustomer holds a value.
            If BtnCustomersSupr.Visible Then IdCustomer = oCustomer.CST_ID
            If CmbState.SelectedValue <> "0" Then State = CmbState.SelectedValue
            If CmbOutboundTypes.SelectedValue <> "0" Then OutboundTypeId = CLng(CmbOutboundTypes.SelectedValue)
            ' Index 0 of the carrier list counts as "any carrier", so only a later entry adds the
            ' carrier filter.
            If CmbCarrierType.SelectedIndex > 0 Then CarrierTypeId = CmbCarrierType.SelectedValue
            BtnSearch.Enabled = False
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' Each of the six date boxes is converted separately and passed as a lower or upper
            ' bound for its date field.
            Dim ServiceDateFrom As Date = Util.CTypeDateString(TxtServiceDateFrom.Text, Nothing)
            Dim ServiceDateTo As Date = Util.CTypeDateString(TxtServiceDateTo.Text, Nothing)
            Dim ServiceDateMinFrom As Date = Util.CTypeDateString(TxtServiceDateMinFrom.Text, Nothing)
            Dim ServiceDateMinTo As Date = Util.CTypeDateString(TxtServiceDateMinTo.Text, Nothing)
            Dim ServiceDateMaxFrom As Date = Util.CTypeDateString(TxtServiceDateMaxFrom.Text, Nothing)
            Dim ServiceDateMaxTo As Date = Util.CTypeDateString(TxtServiceDateMaxTo.Text, Nothing)

            Dim ProcessId As Long = 0
            If TxtProcess.Text <> "" Then
                ProcessId = CLng(TxtProcess.Text)
            End If
            If Initialize Then
                CurrentIndex = 0
            End If
            SortGlyphDirection = DataGridView1.Columns(SelectedColumnName).HeaderCell.SortGlyphDirection
            Dim SortColumn As String = DataGridView1.Columns(SelectedColumnName).Name
            ' Anything other than Ascending, including the initial None, sorts descending. The
            ' first search therefore sends "OBO_ID Descending".
            If DataGridView1.Columns(SelectedColumnName).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                SortColumn &= " " & SortOrder.Ascending.ToString
            Else
                SortColumn &= " " & SortOrder.Descending.ToString
            End If
            ' Fetches only the rows from CurrentIndex up to Range rows further on; with the
            ' default Range of 100 and CurrentIndex 200, that is rows 201 to 300 of the result.
            DataGridView1.DataSource = ServiceOutbound.TobOutboundOrdersGetListByProcess(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID,
                                                                                TxtDocument.Text, IdCustomer, State, ServiceDateFrom, ServiceDateTo,
                                                                                OutboundTypeId, CmbStores.SelectedValue, CmbCity.SelectedValue,
                                                                                ServiceDateMinFrom, ServiceDateMinTo, ServiceDateMaxFrom, ServiceDateMaxTo,
                                                                                Nothing, Nothing, Nothing,
                                                                                CurrentIndex, Range, SortColumn,
                                                                                IdOrder, False, TxtPurchaseOrder.Text,
                                                                                Nothing, Nothing, ProcessId, CarrierTypeId, TxtTrackingNumber.Text)

            ' The separate count is what the navigator compares against CurrentIndex + Range to
            ' decide whether a next page exists.
            EstimatedRowCount = ServiceOutbound.TobOutboundOrdersCountGetListByProcess(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID,
                                                                                TxtDocument.Text, IdCustomer, State, ServiceDateFrom,
                                                                                ServiceDateTo, OutboundTypeId, CmbStores.SelectedValue, CmbCity.SelectedValue,
                                                                                ServiceDateMinFrom, ServiceDateMinTo, ServiceDateMaxFrom, ServiceDateMaxTo, Nothing,
                                                                                Nothing, Nothing, CurrentIndex, Range, IdOrder, False,
                                                                                TxtPurchaseOrder.Text, Nothing, Nothing, ProcessId)
            InitializeNavigator()

            DataGridView1.Columns(SelectedColumnName).HeaderCell.SortGlyphDirection = SortGlyphDirection
            Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
                ' This count is the number of rows on the current page, not the total shown in
                ' LblRange.
                TlsDgvCount.Text = rm.GetString("AppRowCountLbl") & CStr(DataGridView1.RowCount)
            End Using
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            BtnSearch.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Shadows Form.ShowDialog so the caller gets the chosen orders directly; the list is Nothing
    ''' when the form was closed without OrderSelect running.
    ''' </summary>
    Public Function ShowDialog() As List(Of VOB_OUTBOUND_ORDERS_VO1)
        MyBase.ShowDialog()
        Return SelectedOrders
    End Function

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search(True)
    End Sub

    Private Sub FindOutBoundOrdersForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' The wait cursor and disabled search button stay until the worker's completion
            ' handler resets them.
            Me.Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False
            ' Starts blank so no range text shows before the first search.
            LblRange.Text = ""
            StartWorker1()
        Catch ex As Exception
            Throw ex
        Finally
            TxtId.Focus()
        End Try
    End Sub
    Private Sub OrderSelect()
        Try
            ' Setting DialogResult on a modal form closes it when this handler returns, so the
            ' dialog also ends in multi-select mode, and in single-select mode even when no row is
            ' selected.
            Me.DialogResult = DialogResult.OK
            ' A fresh list on every call, so each selection replaces the previous one rather than
            ' adding to it.
            SelectedOrders = New List(Of VOB_OUTBOUND_ORDERS_VO1)
            If MultiSelect Then
                ' Only rows on the loaded page are examined, so checks made on other pages are not
                ' kept once the page changes.
                For Each oRow As DataGridViewRow In DataGridView1.Rows
                    If oRow.Cells("Chk").Value = True Then
                        ' The grid is bound to VOB_OUT_PRO_ORDERLINES_VO1 rows, so each checked
                        ' row is copied field by field into a new VOB_OUTBOUND_ORDERS_VO1 for the
                        ' caller.
                        Dim oLine As VOB_OUT_PRO_ORDERLINES_VO1 = oRow.DataBoundItem
                        Dim LordersDG1 As New VOB_OUTBOUND_ORDERS_VO1
                        LordersDG1.CIT_NAME = oLine.CIT_NAME
                        LordersDG1.CST_NAME = oLine.CST_NAME
                        LordersDG1.OBO_CREATED_BY = oLine.OBO_CREATED_BY
                        LordersDG1.OBO_CREATED_ON = oLine.OBO_CREATED_ON
                        LordersDG1.OBO_CUSTOMER_ID = oLine.OBO_CUSTOMER_ID
                        LordersDG1.OBO_DEPOT_ID = oLine.OBO_DEPOT_ID
                        LordersDG1.OBO_ID = oLine.OBO_ID
                        LordersDG1.OBO_INTERFACE = oLine.OBO_INTERFACE
                        LordersDG1.OBO_INTERFACE_DATE = oLine.OBO_ORDER_DATE
                        LordersDG1.OBO_NOTE = oLine.OBO_NOTE
                        LordersDG1.OBO_ORDER = oLine.OBO_ORDER
                        LordersDG1.OBO_ORDER_DATE = oLine.OBO_ORDER_DATE
                        LordersDG1.OBO_ORDER2 = oLine.OBO_ORDER2
                        LordersDG1.OBO_OUTBOUNDTYPE_ID = oLine.OBO_OUTBOUNDTYPE_ID
                        LordersDG1.OBO_OWNER_ID = oLine.OBO_OWNER_ID
                        LordersDG1.OBO_PRIORITY = oLine.OBO_PRIORITY
                        LordersDG1.OBO_PURCHASE_ORDER = oLine.OBO_PURCHASE_ORDER
                        LordersDG1.OBO_ROOT_ID = oLine.OBO_ROOT_ID
                        LordersDG1.OBO_SERVICE_DATE = oLine.OBO_SERVICE_DATE
                        LordersDG1.OBO_SERVICE_DATE_MAX = oLine.OBO_SERVICE_DATE_MAX
                        LordersDG1.OBO_SERVICE_DATE_MIN = oLine.OBO_SERVICE_DATE_MIN
                        LordersDG1.OBO_STATE = oLine.OBO_STATE
                        LordersDG1.OBO_STORE_ID = oLine.OBO_STORE_ID
                        LordersDG1.OBT_DESCRIPTION = oLine.OBT_DESCRIPTION
                        LordersDG1.STR_ADDRESS = oLine.STR_ADDRESS
                        LordersDG1.OOS_DESCRIPTION = oLine.OOS_DESCRIPTION
                        SelectedOrders.Add(LordersDG1)
                    End If
                Next
            Else
                ' Only the first selected row is returned in single-select mode.
                If DataGridView1.SelectedRows.Count > 0 Then
                    SelectedOrders.Add(DataGridView1.SelectedRows(0).DataBoundItem)
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub
    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
        OrderSelect()
    End Sub
    ''' <summary>
    ''' Exactly one of the two customer buttons is visible after each call: the picker for Search,
    ''' or the clear button for View. Search relies on the clear button's visibility to know whether
    ''' a customer filter applies.
    ''' </summary>
    Private Sub ShowCharBtns(ByVal Action As Long)
        Try
            BtnCustomers.Visible = False
            BtnCustomersSupr.Visible = False
            Select Case Action
                Case FormActionsTypes.Search
                    BtnCustomers.Visible = True
                Case FormActionsTypes.View
                    BtnCustomersSupr.Visible = True
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BtnCustomers_Click(sender As Object, e As EventArgs) Handles BtnCustomers.Click
        Try
            Dim DlgFind As New TmtCustomersFindForm(ctx)
            ' Uses that form's own ShowDialog, which returns the chosen customer; both a customer
            ' and an OK result are required before the filter is applied.
            oCustomer = DlgFind.ShowDialog
            If Not oCustomer Is Nothing AndAlso [DlgFind].DialogResult = DialogResult.OK Then
                LblCustomerValue.Text = oCustomer.CST_NAME
                ShowCharBtns(FormActionsTypes.View)

                ' Stores are loaded for the chosen customer only, so the store filter can only
                ' narrow results within that customer. SelectedIndex 0 throws if the customer has
                ' no stores, and the Catch shows that error.
                CmbStores.DataSource = ServiceOutbound.TmtStoresGetCList(oCustomer.CST_ID).ToArray
                CmbStores.DisplayMember = "STR_NAME"
                CmbStores.ValueMember = "STR_ID"
                CmbStores.SelectedIndex = 0
            Else
                ShowCharBtns(FormActionsTypes.Search)
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub BtnCustomersSupr_Click(sender As Object, e As EventArgs) Handles BtnCustomersSupr.Click
        oCustomer = Nothing
        LblCustomerValue.Text = ""
        ' An empty array clears the store list, so no store stays selected once the customer
        ' filter is removed.
        CmbStores.DataSource = (New List(Of TMT_STORES_VL)).ToArray
        ShowCharBtns(FormActionsTypes.Search)
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        ' Keeps Select usable only while a row is selected.
        If DataGridView1.SelectedRows.Count > 0 Then BtnSelect.Enabled = True Else BtnSelect.Enabled = False
    End Sub
    ''' <summary>
    ''' Shared by the order id and process id boxes, the two values Search converts to numbers.
    ''' </summary>
    Private Sub TxtId_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtId.KeyPress, TxtProcess.KeyPress
        Try
            e.Handled = Util.TxtOnlyNumber(e.KeyChar, Nothing)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub TxtId_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtId.KeyUp, TxtDocument.KeyUp, TxtPurchaseOrder.KeyUp, TxtProcess.KeyUp
        ' Enter in any of these four boxes starts a new search from the first page.
        If e.KeyValue = Keys.Enter Then
            Search(True)
        End If
    End Sub
    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        OrderSelect()
    End Sub

    Private Sub SortDatagridView1(ByRef DGV As DataGridView, sender As Object, e As DataGridViewCellMouseEventArgs)
        Try
            ' Unbound columns, such as the "Chk" column, are skipped, so clicking their header
            ' neither sorts nor searches.
            If DataGridView1.Columns(e.ColumnIndex).IsDataBound Then
                SelectedColumnName = DataGridView1.Columns(e.ColumnIndex).Name
                ' Toggles the direction: Ascending becomes Descending, and Descending or None
                ' becomes Ascending. IIf returns an Object, hence the CInt.
                DGV.Columns(SelectedColumnName).HeaderCell.SortGlyphDirection = CInt(IIf(DGV.Columns(SelectedColumnName).HeaderCell.SortGlyphDirection = SortOrder.Ascending,
                                                                                        SortOrder.Descending, SortOrder.Ascending))
                ' Restarts at the first page, because the page offset is only meaningful under the
                ' previous sort.
                Search(True)
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub
    Private Sub DataGridView_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        SortDatagridView1(DataGridView1, sender, e)
    End Sub
    ''' <summary>
    ''' Example: with EstimatedRowCount 250 and CurrentIndex 100, Previous is on, Next is on (250
    ''' &gt; 200), and the label reads "101-200" plus the range caption and "250".
    ''' </summary>
    Private Sub InitializeNavigator()
        LblRange.Text = String.Empty
        BtnRefresh.Enabled = EstimatedRowCount <> 0
        BtnPreviousRange.Enabled = CurrentIndex <> 0
        BtnNextRange.Enabled = EstimatedRowCount > CurrentIndex + Range
        If EstimatedRowCount >= 0 Then
            ' With no rows, the label shows "0-0" and the caption followed by 0, instead of
            ' starting at CurrentIndex + 1.
            If EstimatedRowCount = 0 Then
                LblRange.Text = String.Format("{0}-{1} {2} {3}",
                                              CurrentIndex, Math.Min(CurrentIndex + Range,
                                                                     EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"),
                                              EstimatedRowCount)
            Else
                LblRange.Text = String.Format("{0}-{1} {2} {3}",
                                              CurrentIndex + 1, Math.Min(CurrentIndex + Range,
                                                                         EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"),
                                              EstimatedRowCount)
            End If
        End If
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        ' Nothing to reload when the last search found no rows.
        If EstimatedRowCount = 0 Then Return
        Search(False)
    End Sub

    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click
        ' Steps back one page; CurrentIndex only moves in steps of Range, so from 100 it goes to
        ' 0, and the Else branch only keeps the offset from going negative.
        If CurrentIndex - Range >= 0 Then
            CurrentIndex -= Range
        Else
            BtnPreviousRange.Enabled = False
            CurrentIndex = 0
        End If
        ' Search(False) keeps the offset just set instead of resetting it to 0.
        Search(False)
    End Sub

    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click
        ' Example: with 250 rows, CurrentIndex goes from 0 to 100 and from 100 to 200; at 200, 300
        ' is not below 250, so the button is disabled and the same page is reloaded.
        If CurrentIndex + Range < EstimatedRowCount Then
            CurrentIndex += Range
        Else
            BtnNextRange.Enabled = False
        End If
        Search(False)
    End Sub


End Class
