' Shows one outbound order and its lines, and lets the user create, delete or finish that order's
' booking through the outbound service. BtnOrders puts the chosen order's id into LblOrderIdValue
' and calls Search, which fills the header labels, grid, row count and totals, then enables the
' toolbar through DgvOptions. The toolbar handlers read the first grid row for the order id and
' the OutboundOrderVo1 cached by the last Search, call the service, and then call Search again so
' the screen shows the new state. CleanForm and OrderLinesBtns return the form to its empty,
' pick-an-order layout.
Imports System.Resources
Public Class CreateEditBookingOrderForm

    ''' <summary>
    ''' Stored reference whose owner, depot and user name go into every service call the form makes.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    ''' <summary>
    ''' Header of the order last loaded by Search; the create and finish-booking handlers check its
    ''' OBO_STATE and pass it to the line dialog.
    ''' </summary>
    Private OutboundOrderVo1 As VOB_OUTBOUND_ORDERS_VO1


    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx

        ' Called after InitializeComponent because it writes to controls that method creates.
        SetResources()
    End Sub

    Private Sub CreateEditBookingOrderForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Binding an empty typed list lets the grid build its columns from the line type, so
            ' ApplyCustomStyleDG1 can find them by name before any order is loaded.
            DataGridView1.DataSource = New List(Of VOB_OUTBOUND_ORDERLINES_VO2)
            ApplyCustomStyleDG1()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub SetResources()
        ' Every localized text comes from a resource set built from My.Resources.langFile, and
        ' Using disposes it once the labels are set.
        Using rs As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            Me.Text = rs.GetString("CreateEditBookingOrderFrmLbl")


            LblTitle.Text = rs.GetString("CreateEditBookingOrderTitleQueryLbl")
            LblId.Text = rs.GetString("TobOutboundOrdersIdLbl")
            LblOrder.Text = rs.GetString("TobOutboundOrdersDocumentLbl")
            LblCustomer.Text = rs.GetString("TobOutboundOrdersCustomerLbl")
            LblStatus.Text = rs.GetString("TobOutboundOrdersStatusLbl")

            TlsView.Text = rs.GetString("AppViewTls")
            TlsOpen.Text = rs.GetString("AppConfigTls")
            TlsNew.Text = rs.GetString("CreateEditBookingOrderNewTls")
            TlsDelete.Text = rs.GetString("CreateEditBookingOrderDeleteTls")
            TlsRefresh.Text = rs.GetString("CreateEditBookingOrderRefreshTls")
            TlsFinishBooking.Text = rs.GetString("CreateEditBookingOrderManualTls")

            LblTotal.Text = rs.GetString("AppTotalQtyLbl")

            LblPathMenu.Text = rs.GetString("CreateEditBookingOrderPathMenuLbl")


        End Using
    End Sub
    Private Sub ApplyCustomStyleDG1()
        ' Every bound column is hidden first, so only the six columns styled below appear, and a
        ' new field on the line type stays hidden unless it is added here.
        For Each col As DataGridViewColumn In DataGridView1.Columns
            col.Visible = False
        Next

        Using rsxr = New ResXResourceSet(My.Resources.langFile)
            ' Each call passes a column name, a header read from the resource set and numeric
            ' settings to Util.ApplyCustomStyleDColumn.
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_SKU", rsxr.GetString("TmtItemsSkuLbl"), 100, 0, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_DESCRIPTION", rsxr.GetString("TmtItemsDescriptionLbl"), 280, 2, True, Nothing)

            Util.ApplyCustomStyleDColumn(DataGridView1, "OOL_QTY", rsxr.GetString("TobOutboundOrderLinesQtyLbl"), 110, 3, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "TBK_QTY", rsxr.GetString("TobOutboundOrderLinesBookingQtyLbl"), 110, 4, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "IBOUND_QTY", rsxr.GetString("TobOutboundOrderLinesInboundLbl"), 90, 5, True, Nothing)
            Util.ApplyCustomStyleDColumn(DataGridView1, "UOM_DESCRIPTION", rsxr.GetString("TobOutboundOrderLinesUomLbl"), 90, 6, True, Nothing)

        End Using
    End Sub
    Private Sub Search()
        Try
            ' Loads the order whose id is in LblOrderIdValue. If the label is empty, CLng throws,
            ' the Catch at the end passes it to the caller, and the header, grid and toolbar stay as
            ' they were.
            OutboundOrderVo1 = ServiceOutbound.TobOutboundOrdersVo1GetByKey(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, CLng(LblOrderIdValue.Text))

            LblOrderValue.Text = OutboundOrderVo1.OBO_ORDER
            LblCustomerValue.Text = OutboundOrderVo1.CST_NAME
            LblStatusValue.Text = OutboundOrderVo1.OOS_DESCRIPTION

            ' The lines are queried with the same id as the header, so the grid and header always
            ' describe the same order.
            DataGridView1.DataSource = Me.ServiceOutbound.TobOutboundOrderLinesGetListVo2(CLng(LblOrderIdValue.Text))

            Using rs As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                ' RowCount is taken after the rebind, so the label counts the lines just loaded.
                TlsDgvCount.Text = rs.GetString("AppRowCountLbl") & DataGridView1.RowCount
            End Using

            Dim SelBkQtyTot As Decimal
            Dim SelOrdQtyTot As Decimal

            ' Only the two groups of states below recompute the totals; in any other state
            ' LblTotalValue keeps its previous text.
            Select Case OutboundOrderVo1.OBO_STATE

                Case Util.StateOutboundOrder.BK.ToString, Util.StateOutboundOrder.PE.ToString

                    SelBkQtyTot = 0
                    SelOrdQtyTot = 0

                    For i As Integer = 0 To DataGridView1.Rows.Count - 1

                        ' Decimal.Parse reads each cell as text under the current culture, so a
                        ' value that fails to parse throws and ends Search through the final
                        ' Catch. In these states a line whose booked quantity differs from its
                        ' ordered quantity is colored in both the booking and inbound cells.
                        If Decimal.Parse(DataGridView1.Rows(i).Cells("TBK_QTY").Value) <> Decimal.Parse(DataGridView1.Rows(i).Cells("OOL_QTY").Value) Then
                            DataGridView1.Rows(i).Cells("TBK_QTY").Style.BackColor = Color.LightCoral
                            DataGridView1.Rows(i).Cells("IBOUND_QTY").Style.BackColor = Color.LightSalmon
                        End If

                        If Decimal.Parse(DataGridView1.Rows(i).Cells("TBK_QTY").Value) <> 0 Then
                            ' The zero checks only skip adding zero, so each total is the plain
                            ' column sum. Example: rows with TBK 5 and OOL 5, and TBK 0 and OOL 3,
                            ' give booking 5 and order 8, and only the second row is colored.
                            SelBkQtyTot += Decimal.Parse(DataGridView1.Rows(i).Cells("TBK_QTY").Value)
                        End If

                        If Decimal.Parse(DataGridView1.Rows(i).Cells("OOL_QTY").Value) <> 0 Then
                            SelOrdQtyTot += Decimal.Parse(DataGridView1.Rows(i).Cells("OOL_QTY").Value)
                        End If

                    Next

                    Using rs As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                        ' The result reads as booking label[5] followed by two spaces and order
                        ' label[8], using the labels that head the grid columns.
                        LblTotalValue.Text = String.Format("{0}[{1}]  {2}[{3}]", rs.GetString("TobOutboundOrderLinesBookingQtyLbl"), SelBkQtyTot, rs.GetString("TobOutboundOrderLinesQtyLbl"), SelOrdQtyTot)
                    End Using

                Case Util.StateOutboundOrder.WP.ToString, Util.StateOutboundOrder.CO.ToString

                    Dim SelQtyTot As Decimal
                    Dim SelBkQtyTot2 As Decimal

                    SelQtyTot = 0
                    SelBkQtyTot2 = 0

                    ' Same loop as the previous case, except that only the booking cell is
                    ' colored.
                    For i As Integer = 0 To DataGridView1.Rows.Count - 1


                        If Decimal.Parse(DataGridView1.Rows(i).Cells("TBK_QTY").Value) <> Decimal.Parse(DataGridView1.Rows(i).Cells("OOL_QTY").Value) Then
                            DataGridView1.Rows(i).Cells("TBK_QTY").Style.BackColor = Color.LightCoral
                        End If

                        If Decimal.Parse(DataGridView1.Rows(i).Cells("TBK_QTY").Value) <> 0 Then
                            SelQtyTot += Decimal.Parse(DataGridView1.Rows(i).Cells("TBK_QTY").Value)
                        End If

                        If Decimal.Parse(DataGridView1.Rows(i).Cells("OOL_QTY").Value) <> 0 Then
                            SelBkQtyTot2 += Decimal.Parse(DataGridView1.Rows(i).Cells("OOL_QTY").Value)
                        End If

                    Next

                    ' SelQtyTot holds the TBK_QTY sum and SelBkQtyTot2 the OOL_QTY sum, so the
                    ' layout matches the previous case.
                    Using rs As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                        LblTotalValue.Text = String.Format("{0}[{1}]  {2}[{3}]", rs.GetString("TobOutboundOrderLinesBookingQtyLbl"), SelQtyTot, rs.GetString("TobOutboundOrderLinesQtyLbl"), SelBkQtyTot2)
                    End Using

                Case "WP" 'WORK IN PROGRESS

                Case "CP" 'CLOSE PENDING

                Case "SH" 'SHIPPED

                Case "CO" 'CLOSED

            End Select

            ' Runs only after a successful load, so the toolbar matches the lines now bound.
            DgvOptions()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub DgvOptions()
        ' Everything is disabled first, so an order with no lines leaves all four buttons off;
        ' TlsFinishBooking is left as it is.
        TlsOpen.Enabled = False
        TlsNew.Enabled = False
        TlsDelete.Enabled = False
        TlsRefresh.Enabled = False

        If DataGridView1.Rows.Count > 0 Then

            TlsOpen.Enabled = True
            TlsNew.Enabled = True
            TlsDelete.Enabled = True
            TlsRefresh.Enabled = True

            DataGridView1.Focus()
        End If
    End Sub

    Private Sub TlsOpen_Click(sender As Object, e As EventArgs) Handles TlsOpen.Click

        ' Nothing happens without a selected row; the bound line object of the first selected row
        ' goes to the modal line dialog together with the cached order header.
        If DataGridView1.SelectedRows.Count > 0 Then

            Dim entity As VOB_OUTBOUND_ORDERLINES_VO2 = CType(DataGridView1.SelectedRows(0).DataBoundItem, VOB_OUTBOUND_ORDERLINES_VO2)


            Dim CreateEditBookingOrderLineFrmInstance As CreateEditBookingOrderLineForm = New CreateEditBookingOrderLineForm(ctx, OutboundOrderVo1, entity)

            CreateEditBookingOrderLineFrmInstance.ShowDialog()

            Me.Invalidate()
        End If
    End Sub

    Private Sub TlsNew_Click(sender As Object, e As EventArgs) Handles TlsNew.Click


        Try

            Dim OutboundOrderLineVo2Instance As VOB_OUTBOUND_ORDERLINES_VO2
            ' Search loads lines for a single order, so the first row supplies the order id. An
            ' empty grid makes Rows(0) throw, and the Catch shows the error message.
            OutboundOrderLineVo2Instance = CType(DataGridView1.Rows(0).DataBoundItem, VOB_OUTBOUND_ORDERLINES_VO2)

            Using rs As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                ' The state check uses the header cached by the last Search and does not query the
                ' service again.
                If OutboundOrderVo1.OBO_STATE = "PE" Then

                    If MessageBox.Show(rs.GetString("CreateEditBookingOrderMsgBoxConfirmCreateAlert"), rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                        Me.Cursor = Cursors.WaitCursor

                        ' The booking is created for the whole order, using the order id taken
                        ' from the first grid row.
                        ServiceOutbound.CreateBooking(OutboundOrderLineVo2Instance.OOL_OUTORDER_ID, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, 0, ctx.UserName)

                        ' Reloads the header, lines, totals and toolbar so they show the state
                        ' after the booking.
                        Search()

                        Me.Cursor = Cursors.Default

                        MessageBox.Show(rs.GetString("CreateEditBookingOrderCreated"), rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                    End If

                Else
                    MessageBox.Show(rs.GetString("CreateEditBookingStateAlert"), rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            ' Reset again here because an exception from the service or from Search skips the
            ' reset inside the If.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub TlsDelete_Click(sender As Object, e As EventArgs) Handles TlsDelete.Click
        Try

            Using rs As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)


                ' Only the order id is taken from the first line; an empty grid makes Rows(0)
                ' throw, and the Catch shows the message.
                Dim outBoundOrderLineVo2 As VOB_OUTBOUND_ORDERLINES_VO2 = CType(DataGridView1.Rows(0).DataBoundItem, VOB_OUTBOUND_ORDERLINES_VO2)

                ' Unlike the create handlers, this one reads the order's current state from the
                ' service before deciding whether the booking may be deleted.
                Dim obOrderVo1 As VOB_OUTBOUND_ORDERS_VO1 = ServiceOutbound.TobOutboundOrderGetVo1ByKey(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, outBoundOrderLineVo2.OOL_OUTORDER_ID)

                If obOrderVo1.OBO_STATE = Util.StateOutboundOrder.BK.ToString Then

                    If MessageBox.Show(rs.GetString("CreateEditBookingOrderMsgBoxConfirmDeleteAlert"), rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                        Me.Cursor = Cursors.WaitCursor

                        ' Deletion goes ahead only for BK orders and after the user answers Yes;
                        ' Search then reloads the order and its lines.
                        ServiceOutbound.DeleteBooking(outBoundOrderLineVo2.OOL_OUTORDER_ID, ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, ctx.UserName)

                        Search()

                        Me.Cursor = Cursors.Default

                        MessageBox.Show(rs.GetString("CreateEditBookingOrderDeleted"), rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End If
                Else
                    MessageBox.Show(rs.GetString("CreateEditBookingOrderDeletedAlert"), rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub TlsRefresh_Click(sender As Object, e As EventArgs) Handles TlsRefresh.Click
        Try
            ' Reloads the order in LblOrderIdValue; if no order is loaded, the error from Search
            ' is shown in a message box.
            Search()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub TxtId_KeyPress(sender As Object, e As KeyPressEventArgs)
        Try
            ' Setting Handled to True drops the keystroke, so the result of Util.TxtOnlyNumber
            ' decides whether the character is typed; if that call throws, Handled stays False and
            ' the key is accepted.
            e.Handled = Util.TxtOnlyNumber(e.KeyChar, Nothing)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OrderLinesBtns()
        ' Exactly one of the two buttons ends up visible: the picker when no order id is shown,
        ' the clear button when one is.
        BtnOrders.Visible = False
        BtnOrdersSupr.Visible = False

        If LblOrderIdValue.Text.Trim = "" Then
            BtnOrders.Visible = True
        Else
            BtnOrdersSupr.Visible = True
        End If

    End Sub

    Private Sub BtnOrders_Click(sender As Object, e As EventArgs) Handles BtnOrders.Click
        Try

            ' The search dialog is opened with the PE state, and its ShowDialog returns the orders
            ' the user chose.
            Dim frm As FindOutBoundOrdersForm_Mod = New FindOutBoundOrdersForm_Mod(ctx, Util.StateOutboundOrder.PE.ToString, False, False)

            Dim ReturnVo1 As List(Of VOB_OUTBOUND_ORDERS_VO1) = frm.ShowDialog()

            If frm.DialogResult = DialogResult.OK Then
                ' Each chosen order is loaded in turn, so when several are returned the last one
                ' stays on screen.
                For Each obrOrder As VOB_OUTBOUND_ORDERS_VO1 In ReturnVo1
                    LblOrderIdValue.Text = obrOrder.OBO_ID
                    Search()
                    OrderLinesBtns()
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub CleanForm()
        Try
            ' Clearing the id label is what OrderLinesBtns checks, so the picker button comes
            ' back; OutboundOrderVo1 keeps the last loaded header.
            LblOrderIdValue.Text = ""
            LblOrderValue.Text = ""
            LblCustomerValue.Text = ""
            LblStatusValue.Text = ""
            LblTotalValue.Text = ""
            DataGridView1.DataSource = New List(Of VOB_OUTBOUND_ORDERLINES_VO2)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnOrdersSupr_Click(sender As Object, e As EventArgs) Handles BtnOrdersSupr.Click
        CleanForm()
        OrderLinesBtns()
    End Sub

    Private Sub TlsFinishBooking_Click(sender As Object, e As EventArgs) Handles TlsFinishBooking.Click
        Try

            Dim OutboundOrderLineVo2Instance As VOB_OUTBOUND_ORDERLINES_VO2
            ' As in TlsNew_Click, the order id comes from the first grid row and an empty grid
            ' ends in the Catch message.
            OutboundOrderLineVo2Instance = CType(DataGridView1.Rows(0).DataBoundItem, VOB_OUTBOUND_ORDERLINES_VO2)

            Using rs As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                If OutboundOrderVo1.OBO_STATE = "PE" Then

                    If MessageBox.Show(rs.GetString("CreateEditBookingOrderMsgBoxConfirmCreateAlert"), rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                        Me.Cursor = Cursors.WaitCursor

                        ' Unlike TlsNew_Click, this does not create a booking but only sets the
                        ' order's state to BK, then reloads the form with Search.
                        ServiceOutbound.TobOutboundUpdateState(OutboundOrderLineVo2Instance.OOL_OUTORDER_ID, Util.StateOutboundOrder.BK.ToString, ctx.UserName)

                        Search()

                        Me.Cursor = Cursors.Default

                        MessageBox.Show(rs.GetString("CreateEditBookingOrderCreated"), rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                    End If

                Else
                    MessageBox.Show(rs.GetString("CreateEditBookingStateAlert"), rs.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)

    End Sub
End Class
