' Dialog for creating or editing a process order and the outbound orders linked to it. The
' constructor fixes the mode. Load sets the titles and starts a background worker, which fetches a
' new process ID in create mode. When the worker completes, its handler binds and styles the grid
' and loads the process types; in edit mode it then reads the stored record and lines through
' LoadData. Orders are added through two picker dialogs that both feed SelectedOrders and are
' removed by Unlink. The lines are kept in OrderLines, with htOrders indexing them by outbound
' order ID to catch duplicates. Saving validates the header fields, asks for confirmation and
' sends the header with a comma-separated list of every linked order ID in one DAO call.
Imports Util
Imports FensaLia
Imports TorreVo
Imports System.Resources
Imports System.ComponentModel
Imports System.Windows.Forms.DataGridViewRow




Public Class CreateEditTobProcessOrdersForm
    Private ctx As SecurityContext
    ''' <summary>
    ''' One ContextOutbound instance, shared by both DAOs built in the constructor.
    ''' </summary>
    Private Context As ContextOutbound
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    ''' <summary>
    ''' Set only in create mode and left Nothing in edit mode, so code that reads it checks _Row
    ''' first to tell the modes apart.
    ''' </summary>
    Private o As VOB_PROCESS_ORDERS_VO1
    Private oOutboundOrder As TOB_OUTBOUND_ORDERS
    Private Action As ActionForm
    ''' <summary>
    ''' Carries the PRO_ID that Save sends. The worker fills it in create mode and LoadData fills it
    ''' in edit mode.
    ''' </summary>
    Private oProcessOrders As TOB_PROCESS_ORDERS
    Private oOrderLines As TOB_PROCESS_ORDERLINES
    ''' <summary>
    ''' In-memory list of linked lines shown by the grid. Each rebind passes a fresh array built
    ''' from it, so changes here appear only after DataSource is set again.
    ''' </summary>
    Private OrderLines As List(Of VOB_PROCESS_ORDERLINES_VO1)
    Private TobProcessOrdersDao As TobProcessOrdersDao
    Private TobProcessOrderLinesDao As TobProcessOrderLinesDao
    ''' <summary>
    ''' The record being edited. It is Nothing in create mode, which is how several handlers tell
    ''' the modes apart.
    ''' </summary>
    Private _Row As DataRow

    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    ''' <summary>
    ''' Keyed by outbound order ID so an order cannot be linked twice. Only its keys are read, and
    ''' the values may be either line objects or outbound-order objects.
    ''' </summary>
    Private htOrders As New Hashtable
    ''' <summary>
    ''' Name of the grid column used for sorting. It is first set in ApplyCustomStyleDG3 and must be
    ''' set before LoadData runs.
    ''' </summary>
    Private SelectedColumnName As String
    Private SortGlyphDirection As SortOrder = SortOrder.None

    ''' <summary>
    ''' SetResources runs right after InitializeComponent because it writes to the designer's
    ''' controls; the titles it sets are replaced in Load by LoadValuesForms. Action values other
    ''' than CREAR and EDITAR leave both o and _Row as Nothing.
    ''' </summary>
    Sub New(ByRef _ctx As SecurityContext, ByVal Action As ActionForm, ByVal Row As DataRow)

        InitializeComponent()
        ctx = _ctx
        SetResources()
        Me.Action = Action
        oProcessOrders = New TOB_PROCESS_ORDERS
        oOrderLines = New TOB_PROCESS_ORDERLINES
        OrderLines = New List(Of VOB_PROCESS_ORDERLINES_VO1)
        Context = New ContextOutbound
        TobProcessOrdersDao = New TobProcessOrdersDao(Context)
        TobProcessOrderLinesDao = New TobProcessOrderLinesDao(Context)

        'Validate Action
        Select Case Action
            Case ActionForm.CREAR
                o = New VOB_PROCESS_ORDERS_VO1
            Case ActionForm.EDITAR
                _Row = Row
        End Select
    End Sub

    '-------------------------------------------------------------------------------------- BACKGROUND WORKER ---------------------------------------------------------------------------------------------------------------------------------------------

    Public Sub StartWorker1()
        ' A second call made while loading is still running is ignored, not queued.
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        Else
            'Se dispara el evento DoWork del BackgroundWorker
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs off the UI thread, so it touches no controls. Only create mode has work here: it gets a
    ''' new ID from the DAO and stores it in both o and oProcessOrders.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        'Try block
        Try
            'Validate Action
            If Action = ActionForm.CREAR Then
                o.PRO_ID = TobProcessOrdersDao.GetUID
                oProcessOrders.PRO_ID = o.PRO_ID
            End If
        Catch
            ' El error pasa a RunWorkerCompleted por medio de e.Error
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs back on the UI thread once DoWork ends. The grid is first bound to an empty list so
    ''' ApplyCustomStyleDG3 has columns to style and can set SelectedColumnName before LoadData
    ''' needs it. Process types load before LoadData so the stored type ID can be selected.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then
                CCLUtilidades.ShowError(e.Error)
            End If
            'Poblate datagrida
            DgvOrders.DataSource = New List(Of VOB_PROCESS_ORDERLINES_VO1)
            'Personaliza el Grid
            ApplyCustomStyleDG3()
            ' Only edit mode fills the ID label from the row here.
            If Not _Row Is Nothing Then
                LblIdValue.Text = _Row("PRO_ID")
            End If
            'Get Process Types List
            LoadProcessTypes()


            If Action = ActionForm.EDITAR Then

                LoadData()


            End If
        Catch ex As Exception
            Throw
        Finally
            TxtDescription.Focus()
            ' Save is enabled only when DoWork ended without an error; together with the disabling
            ' done in Load, this keeps Save off while loading runs.
            BtnSave.Enabled = (e.Error Is Nothing)
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Copies the stored header from _Row into oProcessOrders and the controls. It then reloads the
    ''' lines from the database, sorted by the current column, and rebuilds htOrders. In edit mode
    ''' it is also the path used for sorting.
    ''' </summary>
    Private Sub LoadData()
        Dim sSortField As String
        'Set the Process Object
        oProcessOrders.PRO_ID = _Row("PRO_ID")
        oProcessOrders.PRO_ENABLED = _Row("PRO_ENABLED")
        oProcessOrders.PRO_TYPE = _Row("PRO_TYPE")
        oProcessOrders.PRO_STATE = _Row("PRO_STATE")
        TxtDescription.Text = _Row("PRO_DESCRIPTION")
        ' The location type list must be filled before its value is set. Setting the value fires
        ' SelectedIndexChanged, whose LoadLocation fills cmbLocation so the stored stage ID can
        ' then be selected.
        If Not String.IsNullOrEmpty(_Row("PRO_STAGE_TYPE")) Then
            LoadLocationType()
            cmbLocationType.SelectedValue = _Row("PRO_STAGE_TYPE")
            If _Row("PRO_STAGE_ID") IsNot Nothing AndAlso Not IsDBNull(_Row("PRO_STAGE_ID")) Then
                cmbLocation.SelectedValue = Convert.ToInt64(_Row("PRO_STAGE_ID"))
            End If
        End If

        If Not String.IsNullOrEmpty(_Row("PRO_TYPE_ID")) Then
            cmbProcessTypes.SelectedValue = _Row("PRO_TYPE_ID")

        Else
            ' With no stored process type the combo has nothing selected, and ValidateForm then
            ' rejects the form.
            cmbProcessTypes.SelectedIndex = -1
        End If

        ' The glyph is read before the grid is rebound and written back afterwards, so the header
        ' keeps showing the direction that was used.
        SortGlyphDirection = DgvOrders.Columns.Item(SelectedColumnName).HeaderCell.SortGlyphDirection

        sSortField = DgvOrders.Columns.Item(SelectedColumnName).Name
        'validar campo por el que se va a ordenar
        If (DgvOrders.Columns.Item(SelectedColumnName).HeaderCell.SortGlyphDirection = SortOrder.Ascending) Then
            sSortField = sSortField + " " + SortOrder.Ascending.ToString
        Else
            sSortField = sSortField + " " + SortOrder.Descending.ToString

        End If

        ' The sort text, the column name plus the SortOrder name, is passed unchanged to the DAO.
        OrderLines = TobProcessOrderLinesDao.GetByProcessIdVo1(_Row("PRO_ID"), sSortField)
        DgvOrders.DataSource = OrderLines.ToArray
        DgvOrders.Columns.Item(SelectedColumnName).HeaderCell.SortGlyphDirection = SortGlyphDirection
        ' Cleared and rebuilt so the duplicate check matches exactly the lines just read. When
        ' several lines share an order ID, the Contains check keeps the first.
        htOrders.Clear()
        For Each POL As VOB_PROCESS_ORDERLINES_VO1 In OrderLines
            If Not htOrders.Contains(POL.POL_OUTBOUNDORDER_ID) Then
                htOrders.Add(POL.POL_OUTBOUNDORDER_ID, POL)
            End If

        Next


        OrderLinesBtns()
    End Sub


    '-------------------------------------------------------------------------------------- RESOURCES ---------------------------------------------------------------------------------------------------------------------------------------------

    Private Sub SetResources()
        Using Res As New ResXResourceSet(My.Resources.langFile) 'toma el archivo de recursos principal
            'Set Labels
            Me.Text = Res.GetString("ProcessOrdersLbl")
            LblTitle.Text = Res.GetString("OrderPickingTitleQueryLbl")
            'Set buttons
            BtnSave.Text = Res.GetString("AppSaveBtn")
            BtnClose.Text = Res.GetString("AppCloseBtn")
            TlsSelectByFile.Text = Res.GetString("TobProcessOrdersSelectByFileLbl")


            'Set Labels
            LblDescription.Text = Res.GetString("OrderPickingDescriptionLbl")
            LblTotalOrders.Text = ""
            GrpOrderLines.Text = Res.GetString("OrdersLinesGrp")
            LblId.Text = Res.GetString("TobProcessOrdersIdLbl")
            LblDepot.Text = Res.GetString("TmtDepotNameLbl")
            LblOwner.Text = Res.GetString("TmtOwnerNameLbl")
            lblLocationType.Text = Res.GetString("TobCreateProcessOrdersLocationTypeForm")
            lblLocation.Text = Res.GetString("TobCreateProcessOrdersLocationForm")
            lblProcessTypes.Text = Res.GetString("TobProcessOrdersProcessTypesNameLbl")
            LblPathMenu.Text = Res.GetString("ProcessOrdersPathMenuLbl")

        End Using
    End Sub

    ''' <summary>
    ''' Hides every generated column, then shows and labels the five columns below with their widths
    ''' and display order; any other property of the line object stays hidden. colorbackvalue is
    ''' never assigned, so it passes the default Color.
    ''' </summary>
    Private Sub ApplyCustomStyleDG3()

        For Each c As DataGridViewColumn In DgvOrders.Columns
            c.Visible = False
        Next
        DgvOrders.ReadOnly = True
        DgvOrders.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        'Declaring Variables
        Dim colorbackvalue As Color

        'Create DataGridView columns and content
        Using Res As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DgvOrders, "POL_OUTBOUNDORDER_ID", Res.GetString("TobProcessOrderLinesOutboundOrderLbl"), 90, 0, True, colorbackvalue)
            Util.ApplyCustomStyleDColumn(DgvOrders, "OBO_ORDER", Res.GetString("TobOutboundOrdersDocumentLbl"), 110, 1, True, colorbackvalue)
            Util.ApplyCustomStyleDColumn(DgvOrders, "OOS_DESCRIPTION", Res.GetString("TobOutboundOrdersStateLbl"), 140, 2, True, colorbackvalue)
            Util.ApplyCustomStyleDColumn(DgvOrders, "POL_CREATED_BY", Res.GetString("TobProcesOrderLinesCreatedByLbl"), 80, 3, True, colorbackvalue)
            Util.ApplyCustomStyleDColumn(DgvOrders, "POL_CREATED_ON", Res.GetString("TobProcesOrderLinesCreatedOnLbl"), 110, 4, True, colorbackvalue)


            ' The outbound order ID column is the default sort column until a header is clicked.
            SelectedColumnName = DgvOrders.Columns.Item("POL_OUTBOUNDORDER_ID").Name
        End Using
    End Sub

    ''' <summary>
    ''' Fills the owner and depot labels from the security context and sets the title for the mode.
    ''' In edit mode, a record in any state other than PE hides the link and unlink buttons.
    ''' </summary>
    Private Sub LoadValuesForms()
        Try
            ' Poblate Depot and Owner Outbound Form
            LblOwnerValue.Text = ctx.Owner.OWN_NAME
            LblDepotValue.Text = ctx.Depot.DPT_NAME

            'To validate the action of the fomr and put the respective texts
            Using Resources As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                Select Case Action
                    Case Util.ActionForm.CREAR
                        Me.Text = Resources.GetString("TobProcessOrdersTitleCreateLbl")
                        LblTitle.Text = Resources.GetString("TobProcessOrdersTitleCreateLbl")


                    Case Util.ActionForm.EDITAR
                        Me.Text = Resources.GetString("TobProcessOrdersTitleEditLbl")
                        LblTitle.Text = Resources.GetString("TobProcessOrdersTitleEditLbl")
                        If _Row("PRO_STATE") <> "PE" Then
                            BtnUnlinkOrder.Visible = False
                            BtnLinkOrder.Visible = False
                        End If
                End Select
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Sub

    '-------------------------------------------------------------------------------------- METHOD EVENTS ---------------------------------------------------------------------------------------------------------------------------------------------

    Private Sub ProcessOrdersForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The wait cursor and disabled Save are undone in RunWorkerCompleted, not here, because
        ' loading continues on the worker.
        Try
            Cursor = Cursors.WaitCursor
            BtnSave.Enabled = False
            LoadValuesForms()


            'Start Background Load Process
            StartWorker1()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Shared end point for both order pickers. It asks the DAO to check the chosen orders, links
    ''' the accepted ones that are not linked yet, rebinds the grid and shows a summary.
    ''' </summary>
    Private Sub SelectedOrders(ByVal OutboundOrder As List(Of VOB_OUTBOUND_ORDERS_VO1))
        Try
            Dim sOrdersIDS As String = String.Empty

            ' Builds a comma-separated ID list: orders 12, 15 and 20 give "12,15,20", because the
            ' separator goes before every ID except the first.
            For Each ProcessOrder As VOB_OUTBOUND_ORDERS_VO1 In OutboundOrder

                If Not sOrdersIDS = String.Empty Then sOrdersIDS += ","
                sOrdersIDS += CStr(ProcessOrder.OBO_ID)


            Next ProcessOrder

            Dim ssmsg As String = ""

            Dim sres() As String
            ' The result is read by position. Element 0 is a comma list of accepted IDs; elements
            ' 1 to 3 are used only as text in the summary. A result with fewer than four elements
            ' raises an exception, which the Catch below shows.
            sres = TobProcessOrderLinesDao.Validate(sOrdersIDS)

            Dim arrRes() As String = sres(0).Split(",")
            Dim sOrdersWithProcess As String = sres(1)
            Dim sOrdersList As String = sres(2)
            Dim sOrdersWithOutProcess As String = sres(3)


            Using Resources As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)

                For Each OutOrder As VOB_OUTBOUND_ORDERS_VO1 In OutboundOrder
                    ' An order becomes a line only if the DAO accepted it and it is not linked
                    ' yet. Example: picking 12, 15 and 20 with an accepted list of "12,20", while
                    ' 20 is already linked, adds only 12.
                    If arrRes.Contains(OutOrder.OBO_ID) Then
                        If Not htOrders.Contains(OutOrder.OBO_ID) Then
                            Dim v As New VOB_PROCESS_ORDERLINES_VO1
                            v.OBO_ID = OutOrder.OBO_ID
                            v.OBO_ORDER = OutOrder.OBO_ORDER
                            v.OOS_DESCRIPTION = OutOrder.OOS_DESCRIPTION
                            v.POL_OUTBOUNDORDER_ID = OutOrder.OBO_ID
                            ' The new line gets the current user's name but the order's own
                            ' creation date, not the current time.
                            v.POL_CREATED_BY = ctx.UserName
                            v.POL_CREATED_ON = OutOrder.OBO_CREATED_ON


                            OrderLines.Add(v)

                            ' Here the outbound-order object is stored as the value; only the key
                            ' matters for the duplicate check.
                            htOrders.Add(OutOrder.OBO_ID, OutOrder)
                        End If

                    End If

                Next
                DgvOrders.DataSource = OrderLines.ToArray
                OrderLinesBtns()
                ' A missing count is shown as 0 in the message.
                If sOrdersWithOutProcess Is Nothing Then
                    sOrdersWithOutProcess = 0
                End If

                If sOrdersWithProcess Is Nothing Then
                    sOrdersWithProcess = 0
                End If

                ' The summary has three parts, each ending in a line feed: the enabled count, the
                ' disabled count, then the order list text.
                ssmsg = Resources.GetString("TobProcessOrdersTotalEnabledAlert") + sOrdersWithProcess + vbLf
                ssmsg = ssmsg + Resources.GetString("TobProcessOrdersTotalDisabledAlert") + sOrdersWithOutProcess + vbLf
                ssmsg = ssmsg + sOrdersList + vbLf


                MessageBox.Show(ssmsg, Resources.GetString("TobProcessOrdersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End Using
        Catch ex As Exception
            ' Errors are shown here rather than passed up, so the picker handlers that call this
            ' method never receive them.
            MessageBox.Show(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Linking is allowed only while the process has no state or is in state PE. Edit mode reads
    ''' the state from _Row and create mode reads it from o.
    ''' </summary>
    Private Sub BtnLinkOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLinkOrder.Click

        Try
            If Not _Row Is Nothing Then
                If _Row("PRO_STATE") = Nothing Or _Row("PRO_STATE") = "PE" Then
                    AddOrders()
                Else
                    MessageBox.Show(GetResxMessage("TobProcessOrdersStateAlert"), GetResxMessage("AppMsgBoxAlertTitle"),
                                    MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

                End If
            Else
                If (o.PRO_STATE = Nothing) Or (o.PRO_STATE = "PE") Then
                    AddOrders()
                Else
                    MessageBox.Show(GetResxMessage("TobProcessOrdersStateAlert"), GetResxMessage("AppMsgBoxAlertTitle"),
                                    MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Opens the order search limited to the BK state. Its ShowDialog returns the chosen orders,
    ''' which are used only when the dialog ends with OK. The caller's Finally resets the wait
    ''' cursor set here.
    ''' </summary>
    Private Sub AddOrders()
        Try


            Dim frmSearch As New FindOutBoundOrdersForm_Mod(ctx, StateOutboundOrder.BK.ToString, True, False)
            Dim OutboundOrders As List(Of VOB_OUTBOUND_ORDERS_VO1) = frmSearch.ShowDialog()
            Cursor = Cursors.WaitCursor
            If frmSearch.DialogResult = Windows.Forms.DialogResult.OK Then
                SelectedOrders(OutboundOrders)

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Each selected line is removed from both htOrders and OrderLines. The grid is rebound only
    ''' after the loop, so SelectedRows does not change while it is being walked.
    ''' </summary>
    Private Sub BtnUnlinkOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnlinkOrder.Click
        Try
            Cursor = Cursors.WaitCursor
            For i As Integer = 0 To DgvOrders.SelectedRows.Count - 1
                Dim v As VOB_PROCESS_ORDERLINES_VO1 = DgvOrders.SelectedRows(i).DataBoundItem
                htOrders.Remove(v.POL_OUTBOUNDORDER_ID)
                OrderLines.Remove(v)

            Next
            DgvOrders.DataSource = OrderLines.ToArray
            OrderLinesBtns()
        Catch ex As Exception

        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Unlink is enabled only when the grid has rows, and the total label shows the row count. It
    ''' is called after each change to the set of lines.
    ''' </summary>
    Private Sub OrderLinesBtns()
        If DgvOrders.Rows.Count > 0 Then
            BtnUnlinkOrder.Enabled = True
        Else
            BtnUnlinkOrder.Enabled = False
        End If
        LblTotalOrders.Text = DgvOrders.Rows.Count

    End Sub


    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks every field before answering, so the user sees all problems in one message. Example:
    ''' a blank description with the "-" location type gives two lines, because "-" maps to an empty
    ''' value that fails the empty-string check.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim b As Boolean
        Try
            b = True
            Dim msg As String = ""
            Using Res As New ResXResourceSet(My.Resources.langFile) 'toma el archivo de recursos principal

                If TxtDescription.Text.Trim = "" Then
                    msg += Res.GetString("TobProcessOrdersDescriptionAlert") + vbLf
                    b = False
                End If
                If cmbLocationType.SelectedValue Is Nothing Then
                    msg += Res.GetString("TobCreateProcessLocationNotSelectedMessage") + vbLf
                    b = False
                Else
                    If String.IsNullOrEmpty(cmbLocationType.SelectedValue) Then
                        msg += Res.GetString("TobCreateProcessLocationNotSelectedMessage") + vbLf
                        b = False
                    End If
                End If

                ' This message is fixed Spanish text, not a resource, so it does not change with
                ' the language file.
                If cmbProcessTypes.SelectedValue = Nothing Then
                    msg += "Es necesario seleccionar un tipo de proceso" + vbLf
                    b = False
                End If

                If Not b Then
                    MessageBox.Show(msg, Res.GetString("TobProcessOrdersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using
            Return b
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Sends the header and each grid row's OBO_ID, in grid order, in one DAO call; the Action name
    ''' tells the DAO whether to create or update. PRO_ID comes from the worker in create mode and
    ''' from _Row in edit mode. An empty location selection converts to 0. Errors pass up to
    ''' BtnSave_Click.
    ''' </summary>
    Private Sub Save()
        Try
            Dim ParamOrderLine As String = String.Empty

            For Each rowselected As DataGridViewRow In DgvOrders.Rows


                Dim v As VOB_PROCESS_ORDERLINES_VO1 = rowselected.DataBoundItem
                If Not ParamOrderLine = String.Empty Then ParamOrderLine += ","
                ParamOrderLine += CStr(v.OBO_ID)
            Next
            TobProcessOrdersDao.SpProOrdersAndLines(Action.ToString,
                                                    oProcessOrders.PRO_ID, ParamOrderLine, DgvOrders.RowCount,
                                                    ctx.Owner.OWN_ID, ctx.Depot.DPT_ID,
                                                    TxtDescription.Text, ctx.UserName, cmbLocationType.SelectedValue, Convert.ToDecimal(cmbLocation.SelectedValue), cmbProcessTypes.SelectedValue)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Save runs only after validation passes and the user answers Yes. On success the form closes
    ''' with DialogResult OK. Any exception is shown and leaves the form open for another try.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        'Try block
        Try
            'Verify Form Data
            If ValidateForm() Then
                Using Resources As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                    'Ask to the user to confirm the processing of information
                    Dim messageBoxVB As String = IIf(Action = ActionForm.CREAR, Resources.GetString("TobProcessOrdersMsgBoxConfirm1Alert"), Resources.GetString("TobProcessOrdersMsgBoxConfirm2Alert"))
                    Dim response As DialogResult
                    'Define response and call messageBox
                    response = MessageBox.Show(messageBoxVB, Resources.GetString("TobProcessOrdersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    'Define functionality by answer
                    If response = Windows.Forms.DialogResult.Yes Then
                        Save()
                        'Select action message
                        Select Case Action
                            Case Util.ActionForm.CREAR
                                MessageBox.Show(Resources.GetString("TobProcessOrdersCreatedAlert"), Resources.GetString("TobProcessOrdersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                            Case Util.ActionForm.EDITAR
                                MessageBox.Show(Resources.GetString("TobProcessOrdersEditedAlert"), Resources.GetString("TobProcessOrdersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End Select
                        'Set dialog result and close form
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Status strip count of selected rows, refreshed on each selection change.
    ''' </summary>
    Private Sub DgvOrders_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DgvOrders.SelectionChanged
        Using Resources As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            TlsDgvCount.Text = Resources.GetString("TobProcesOrderRowSelectLbl") & DgvOrders.SelectedRows.Count
        End Using
    End Sub

    ''' <summary>
    ''' Clicks on unbound columns are ignored. The edit-mode path goes through LoadData, which also
    ''' reassigns the header controls from _Row and replaces OrderLines and htOrders with the stored
    ''' lines.
    ''' </summary>
    Private Sub SortDatagridView1(ByRef DGV As DataGridView, ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        Try
            If DgvOrders.Columns(e.ColumnIndex).IsDataBound Then
                SelectedColumnName = DgvOrders.Columns(e.ColumnIndex).Name
                ' Ascending becomes Descending and any other glyph becomes Ascending. In edit mode
                ' LoadData then fetches the lines again in that order.
                DGV.Columns.Item(SelectedColumnName).HeaderCell.SortGlyphDirection = CInt(IIf(DGV.Columns.Item(SelectedColumnName).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending))


                If _Row Is Nothing Then
                    ' In create mode the lines exist only in memory, so they are sorted here.
                    Dim Direction As SortOrder = DGV.Columns.Item(SelectedColumnName).HeaderCell.SortGlyphDirection
                    ' The sort key is read by reflection from the property bound to the column, so
                    ' any visible column can be sorted without a case per column. The glyph is
                    ' written back after the rebind.
                    Dim Prop As System.Reflection.PropertyInfo = GetType(VOB_PROCESS_ORDERLINES_VO1).GetProperty(DGV.Columns.Item(SelectedColumnName).DataPropertyName)
                    If Direction = SortOrder.Ascending Then
                        OrderLines = OrderLines.OrderBy(Function(l) Prop.GetValue(l, Nothing)).ToList
                    Else
                        OrderLines = OrderLines.OrderByDescending(Function(l) Prop.GetValue(l, Nothing)).ToList
                    End If
                    DGV.DataSource = OrderLines.ToArray
                    DGV.Columns.Item(SelectedColumnName).HeaderCell.SortGlyphDirection = Direction
                Else
                    LoadData()
                End If

            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub DataGridView_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DgvOrders.ColumnHeaderMouseClick
        SortDatagridView1(DgvOrders, sender, e)
    End Sub

    ''' <summary>
    ''' Applies the same state rule as the link button, but the orders come from a file-based
    ''' picker; both paths end in SelectedOrders.
    ''' </summary>
    Private Sub TlsSelectByFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlsSelectByFile.Click

        Try
            Dim bCanAdd As Boolean
            If Not _Row Is Nothing Then
                bCanAdd = CBool(_Row("PRO_STATE") = Nothing Or _Row("PRO_STATE") = "PE")
            Else
                bCanAdd = (o.PRO_STATE = Nothing) Or (o.PRO_STATE = "PE")
            End If
            If bCanAdd Then


                Dim formSelectOrderByFile As New SelectOrderByFileForm1(ctx)
                Dim OutboundOrders As List(Of VOB_OUTBOUND_ORDERS_VO1) = formSelectOrderByFile.ShowDialog()
                Cursor = Cursors.WaitCursor

                If formSelectOrderByFile.DialogResult = Windows.Forms.DialogResult.OK Then
                    SelectedOrders(OutboundOrders)
                End If
            Else
                MessageBox.Show(GetResxMessage("TobProcessOrdersStateAlert"), GetResxMessage("AppMsgBoxAlertTitle"),
                                MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)


        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Fills the location type list on the first click while it is empty, for example in create
    ''' mode or when an edited record had no stage type.
    ''' </summary>
    Private Sub cmbLocationType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLocationType.Click
        If cmbLocationType.Items.Count < 1 Then
            LoadLocationType()
        End If
    End Sub


    ''' <summary>
    ''' Each change of location type reloads the location list for that type.
    ''' </summary>
    Private Sub cmbLocationType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLocationType.SelectedIndexChanged

        'If each selection to load new options for select value of location
        LoadLocation()
    End Sub

    ''' <summary>
    ''' Keys are the displayed labels and values the codes: "" for the placeholder, "Z" for zones
    ''' and "M" for docks. LoadLocation and the stored PRO_STAGE_TYPE use these codes, and
    ''' ValidateForm rejects the empty value.
    ''' </summary>
    Private Sub LoadLocationType()
        'Get Locations Zones
        Dim dicProcessOrderType As Dictionary(Of String, String) = New Dictionary(Of String, String)
        dicProcessOrderType.Add("-", "")
        dicProcessOrderType.Add("Zona de Alistamiento", "Z")
        dicProcessOrderType.Add("Muelle", "M")


        'Poblate Combo
        cmbLocationType.DataSource = dicProcessOrderType.ToList
        cmbLocationType.DisplayMember = "Key"
        cmbLocationType.ValueMember = "Value"
    End Sub

    ''' <summary>
    ''' Zones list the depot's traffic areas and docks list its platforms, each bound by its own ID.
    ''' Any other code leaves cmbLocation unchanged.
    ''' </summary>
    Private Sub LoadLocation()
        'Validate Selected Item to select the type of location for search in the DB and to load the data in the combo
        If cmbLocationType.SelectedValue.Equals("Z") Then
            'Get Location Areas
            cmbLocation.DataSource = ServiceOutbound.TlyTrafficAreasGetList(ctx.Depot.DPT_ID)
            cmbLocation.DisplayMember = "TRA_DESCRIPTION"
            cmbLocation.ValueMember = "TRA_ID"
            cmbLocation.Enabled = True

        ElseIf cmbLocationType.SelectedValue.Equals("M") Then
            'Get Location Platforms
            Dim TlyPlatforms As New TLY_PLATFORMS
            cmbLocation.DataSource = ServiceOutbound.TlyPlatFormsGetListByDepot(ctx.Depot.DPT_ID)
            cmbLocation.DisplayMember = "PTF_DESCRIPTION"
            cmbLocation.ValueMember = "PTF_ID"
            cmbLocation.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Process types are filtered by the current owner and depot. The POT_ID value is what Save
    ''' sends and what LoadData selects.
    ''' </summary>
    Private Sub LoadProcessTypes()
        Dim ProcessTypes As New TOB_PROCESS_ORDER_TYPES
        cmbProcessTypes.DataSource = ServiceOutbound.GetListProcessTypes(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID)
        cmbProcessTypes.DisplayMember = "POT_NAME"
        cmbProcessTypes.ValueMember = "POT_ID"
        cmbProcessTypes.Enabled = True

    End Sub
End Class
