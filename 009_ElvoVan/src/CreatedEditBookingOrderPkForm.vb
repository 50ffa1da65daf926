' Shows the order lines of one picking process, chosen by the DataRow passed in, and lets the user
' open a line in a detail dialog or close the booking. On load, LoadValues binds an empty typed
' list, styles the grid columns and copies the row's header fields into labels. Search then asks
' the outbound service for the lines by owner, depot and the row's PRO_ID, colours mismatched
' rows, totals the quantities and enables the toolstrip buttons. The ctx and _Row fields are
' shared by every step, including the lines dialog and the booking close.
Imports FensaLia
Public Class CreatedEditBookingOrderPkForm
    ''' <summary>
    ''' Supplies the owner, depot and user name for every service call, so the constructor must set
    ''' it before the form loads.
    ''' </summary>
    Dim ctx As SecurityContext
    Dim ServiceOutbound As IServiceOutbound = New ServiceOutbound
    Dim ProcessOrderlinesVo2 As VOB_PROCESS_OUTORDERLINES_VO2
    Dim ProcessId As Long
    ''' <summary>
    ''' Process row given by the caller; its PRO_ID, PRO_DESCRIPTION, PRO_LINES and PRO_STATE
    ''' columns are read directly, so any missing column throws.
    ''' </summary>
    Dim _Row As DataRow = Nothing

    Public Sub New(ByRef _ctx As SecurityContext, Row As DataRow)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ctx = _ctx
        ' Runs after InitializeComponent because it writes to controls that only exist once the
        ' designer code has created them.
        SetResources()
        _Row = Row
        ProcessId = ProcessId
    End Sub

    Private Sub SetResources()
        Using LangRes As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = LangRes.GetString("CreateEditBookingOrderFrmLbl")
            'labels 
            LblTitle.Text = LangRes.GetString("CreateEditBookingOrderTitleQueryLbl")
            BtnClose.Text = LangRes.GetString("AppCloseBtn")
            LblProcessId.Text = LangRes.GetString("TobOutboundBookingProcessIdLbl")
            LblNumberOrder.Text = LangRes.GetString("TobProcessOrdersQuantityLbl")
            LblStatus.Text = LangRes.GetString("TobOutboundProcessStatusLbl")
            LblProcessDescription.Text = LangRes.GetString("OrderPickingDescriptionLbl")

            'toolstrip
            TlsView.Text = LangRes.GetString("AppViewTls")
            TlsOpen.Text = LangRes.GetString("AppConfigTls")
            TlsFinishBooking.Text = LangRes.GetString("CreateEditBookingOrderManualTls")
            TlsRefresh.Text = LangRes.GetString("CreateEditBookingOrderRefreshTls")

            LblTotal.Text = LangRes.GetString("AppTotalQtyLbl")
            LblPathMenu.Text = LangRes.GetString("CreateEditBookingOrderPathMenuLbl")

        End Using
    End Sub

    Private Sub ApplyCustomStyleDG1()
        ' Every column starts hidden; only the six named below are then handed to
        ' ApplyCustomStyleDColumn with a caption, a width and a last integer argument.
        For Each dgvc As DataGridViewColumn In DataGridView1.Columns
            dgvc.Visible = False
        Next
        Using LangRes As New Resources.ResXResourceSet(My.Resources.langFile)
            Call ApplyCustomStyleDColumn(DataGridView1, "MAI_SKU", LangRes.GetString("TmtItemsSkuLbl"), 100, 0)
            Call ApplyCustomStyleDColumn(DataGridView1, "MAI_DESCRIPTION", LangRes.GetString("TmtItemsDescriptionLbl"), 280, 2)
            Call ApplyCustomStyleDColumn(DataGridView1, "OOL_QTY", LangRes.GetString("TobOutboundOrderLinesQtyLbl"), 110, 3)
            Call ApplyCustomStyleDColumn(DataGridView1, "LBK_QTY", LangRes.GetString("TobOutboundOrderLinesBookingQtyLbl"), 110, 4)
            Call ApplyCustomStyleDColumn(DataGridView1, "INB_QTY", LangRes.GetString("TobOutboundOrderLinesInboundLbl"), 90, 5)
            Call ApplyCustomStyleDColumn(DataGridView1, "UOM_DESCRIPTION", LangRes.GetString("TobOutboundOrderLinesUomLbl"), 90, 6)
        End Using
    End Sub

    Private Sub Search()
        Try
            ' The owner and depot come from the security context, and the process id comes from
            ' the row passed to the constructor.
            DataGridView1.DataSource = ServiceOutbound.VobProcessOutOrderVo1GetCList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, _Row("PRO_ID"))

            Using LangRes As New Resources.ResXResourceSet(My.Resources.langFile)
                Me.TlsDgvCount.Text = LangRes.GetString("AppRowCountLbl") & DataGridView1.RowCount
            End Using

            Dim inboundQty As Decimal = 0
            Dim bookingQty As Decimal = 0
            ' For each row, the quantity cells are parsed as Decimal, so an empty or non-numeric
            ' cell throws and the error is shown by the Catch below. For example, LBK_QTY 3 and
            ' OOL_QTY 5 differ, so both cells are coloured, and the totals grow by 3 and 5.
            For i As Integer = 0 To DataGridView1.Rows.Count - 1 Step +1
                If Decimal.Parse(DataGridView1.Rows(i).Cells("LBK_QTY").Value) <> Decimal.Parse(DataGridView1.Rows(i).Cells("OOL_QTY").Value) Then
                    DataGridView1.Rows(i).Cells("LBK_QTY").Style.BackColor = Color.LightCoral
                    DataGridView1.Rows(i).Cells("INB_QTY").Style.BackColor = Color.LightSalmon
                End If
                ' Adding zero would leave the total unchanged, so zero cells are simply skipped.
                If Decimal.Parse(DataGridView1.Rows(i).Cells("LBK_QTY").Value) <> Decimal.Zero Then
                    bookingQty += Decimal.Parse(DataGridView1.Rows(i).Cells("LBK_QTY").Value)
                End If
                If Decimal.Parse(DataGridView1.Rows(i).Cells("OOL_QTY").Value) <> Decimal.Zero Then
                    inboundQty += Decimal.Parse(DataGridView1.Rows(i).Cells("OOL_QTY").Value)
                End If
            Next
            Using LangRes As New Resources.ResXResourceSet(My.Resources.langFile)
                ' Produces text such as "label[8]  label[12]", with booking total first and the
                ' OOL_QTY total second.
                Me.LblTotalValue.Text = String.Format("{0}[{1}]  {2}[{3}]",
                    LangRes.GetString("TobOutboundOrderLinesBookingQtyLbl"),
                    bookingQty,
                    LangRes.GetString("TobOutboundOrderLinesQtyLbl"),
                    inboundQty)
            End Using

            DgvOptions()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Both buttons are disabled first and enabled again only when the grid has rows, so an empty
    ''' result cannot open or refresh a line.
    ''' </summary>
    Private Sub DgvOptions()
        TlsOpen.Enabled = False
        TlsRefresh.Enabled = False
        If DataGridView1.Rows.Count > 0 Then
            TlsOpen.Enabled = True
            TlsRefresh.Enabled = True
            DataGridView1.Focus()
        End If
    End Sub

    Private Sub TlsOpen_Click(sender As Object, e As EventArgs) Handles TlsOpen.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            ' The selected grid row is cast to the service's line type, which relies on the grid
            ' being bound to a list of that type.
            Dim SelectedOrderline As VOB_PROCESS_OUTORDERLINES_VO2 = DataGridView1.SelectedRows(0).DataBoundItem
            Dim ImForm As New CreateEditBookingOrderLinesPkForm(ctx, SelectedOrderline, _Row)
            ImForm.ShowDialog()
            ' Only the form is repainted here; the grid keeps its current data until Search runs
            ' again.
            Me.Invalidate()
        End If
    End Sub

    Private Sub TlsRefresh_Click(sender As Object, e As EventArgs) Handles TlsRefresh.Click
        Search()
    End Sub

    Private Sub TxtId_KeyPress(sender As Object, e As KeyPressEventArgs)
        Try
            ' TxtOnlyNumber decides whether the key is swallowed; any exception is ignored, which
            ' leaves the key accepted.
            e.Handled = TxtOnlyNumber(e.KeyChar, Nothing)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TlsFinishBooking_Click(sender As Object, e As EventArgs) Handles TlsFinishBooking.Click
        Try


            ' Takes the process id from the first grid line, so an empty grid throws here and the
            ' Catch shows the error.
            Dim DataRow As VOB_PROCESS_OUTORDERLINES_VO2 = DirectCast(DataGridView1.Rows(0).DataBoundItem, VOB_PROCESS_OUTORDERLINES_VO2)
            Using LangRes As New Resources.ResXResourceSet(My.Resources.langFile)
                ' The state is read from the constructor's row, not from the reloaded lines, so it
                ' does not change after a close within this form.
                If _Row("PRO_STATE").ToString().Trim() = "PE" Then
                    If MessageBox.Show(LangRes.GetString("CreateEditBookingOrderMsgBoxConfirmCreateAlert"), LangRes.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        Me.Cursor = Cursors.WaitCursor

                        ServiceOutbound.TobProcessOrdersCloseBooking(DataRow.PRO_ID, ctx.UserName)

                        ' The grid is reloaded after the close so the refreshed quantities and
                        ' colours are shown before the confirmation message.
                        Search()
                        Me.Cursor = Cursors.Default
                        MessageBox.Show(LangRes.GetString("CreateEditBookingOrderCreated"), LangRes.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End If
                Else
                    MessageBox.Show(LangRes.GetString("CreateEditBookingStateAlert"), LangRes.GetString("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End Using


        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Debug.WriteLine(ex.Message)
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The cursor is reset in Finally as well, so a failed service call or a declined
            ' prompt never leaves the wait cursor on.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub LoadValues()
        Try
            ' An empty list of the line type lets the grid build its columns before any data
            ' arrives, so the styling below can find them by name.
            Me.DataGridView1.DataSource = New List(Of VOB_PROCESS_OUTORDERLINES_VO2)
            ApplyCustomStyleDG1()

            LblProcessIdValue.Text = _Row("PRO_ID")
            LblProcessDescriptionValue.Text = _Row("PRO_DESCRIPTION")
            LblLinesValue.Text = _Row("PRO_LINES")
            LblStatusValue.Text = _Row("PRO_STATE")

        Catch ex As Exception
            ' Rethrown so the Load handler shows the error and skips Search.
            Throw
        End Try
    End Sub

    Private Sub CreatedEditBookingOrderPkForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            LoadValues()
            ' Must run after LoadValues, which builds and styles the grid columns that Search
            ' colours by name.
            Search()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
