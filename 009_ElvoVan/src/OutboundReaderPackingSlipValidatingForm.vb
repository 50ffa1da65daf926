''' <summary>
''' Validates a packing slip at the dock with the reader: the packing slip is scanned, then each SKU with its
''' quantity (1 when none is typed); what is read is checked against what the slip carries, and once every unit
''' is read the slip is closed and its order dispatched. F4 starts over.
''' </summary>
Public Class OutboundReaderPackingSlipValidatingForm
    Private ctx As FensaLia.SecurityContext
    Private service As IServiceOutbound = New ServiceOutbound
    ''' <summary>
    ''' 0 means no packing slip is loaded.
    ''' </summary>
    Private PackingSlipId As Long
    ''' <summary>
    ''' The slip's lines plus the QTY_READ counter. Reads are kept only in memory and are lost
    ''' whenever Initialize runs.
    ''' </summary>
    Private Lines As DataTable

    Public Sub New(ByRef ctx As FensaLia.SecurityContext)
        InitializeComponent()
        Me.ctx = ctx
        SetResources()
        Initialize()
    End Sub

    Private Sub SetResources()
        Text = Util.GetResxMessage("OutboundReaderPackingSlipValidatingForm")
        LblTitle.Text = Text
        LblPackingSlip.Text = Util.GetResxMessage("TinPackingSlipIdLbl")
        LblOrder.Text = Util.GetResxMessage("AppOrderLbl")
        LblSku.Text = Util.GetResxMessage("AppSkuLbl")
        LblQty.Text = Util.GetResxMessage("AppQtyLbl")
        BtnClosePackingSlip.Text = Util.GetResxMessage("TobPackingSlipTlsClosePackinSlipLbl")
        BtnRestart.Text = Util.GetResxMessage("OutboundReaderPackingSlipValidatingRestartBtn")
    End Sub

    Private Sub Initialize()
        PackingSlipId = 0
        Lines = Nothing
        DataGridView1.DataSource = Nothing
        TxtPackingSlip.Text = ""
        TxtPackingSlip.ReadOnly = False
        TxtSku.Text = ""
        TxtQty.Text = ""
        TxtSku.ReadOnly = True
        TxtQty.ReadOnly = True
        LblOrderValue.Text = ""
        LblTotal.Text = ""
        ProgressBar1.Value = 0
        BtnClosePackingSlip.Enabled = False
        TxtPackingSlip.Focus()
    End Sub

    ''' <summary>Loads a pending packing slip of the user's depot with what it carries, each SKU read 0 times.</summary>
    Private Sub LoadPackingSlip(Id As Long)
        ' The slip is looked up by the user's owner and depot and the typed id, with the other
        ' filters passed as fixed values. The first match is taken.
        Dim Slip = service.VinPackingSlipGetListVo1(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Id, 0, 0, Date.MinValue, "", 0, 0, "", "", "", 0).FirstOrDefault
        If Slip Is Nothing Then
            Initialize()
            TorreVo.CCLUtilidades.ShowAlert(Util.GetResxMessage("TobWaybillsPackingSlipNotExitsAlert"))
        ElseIf Not service.TobOutboundEnabledToClose(Id) Then
            Initialize()
            TorreVo.CCLUtilidades.ShowAlert(Util.GetResxMessage("TinPackingSlipStateAlert"))
        Else
            PackingSlipId = Id
            LblOrderValue.Text = Slip.OBO_ORDER
            Lines = TorreVo.CCLUtilidades.ToDataTable(service.TinPackingSlipLinesGetListVo3(Id))
            ' DefaultValue only applies to rows added later, so the existing rows are set to 0 in
            ' the loop. Otherwise they would hold DBNull and the CDec calls in ShowProgress would
            ' fail.
            Lines.Columns.Add("QTY_READ", GetType(Decimal)).DefaultValue = 0D
            For Each r As DataRow In Lines.Rows
                r("QTY_READ") = 0D
            Next
            DataGridView1.DataSource = Lines
            For Each c As DataGridViewColumn In DataGridView1.Columns
                ' Every other column of the lines stays bound but hidden.
                c.Visible = {"MAI_SKU", "MAI_DESCRIPTION", "PSL_QTY", "QTY_READ"}.Contains(c.Name)
            Next
            DataGridView1.Columns("MAI_SKU").HeaderText = Util.GetResxMessage("AppSkuLbl")
            DataGridView1.Columns("MAI_DESCRIPTION").HeaderText = Util.GetResxMessage("AppDescription")
            DataGridView1.Columns("PSL_QTY").HeaderText = Util.GetResxMessage("AppQtyPackingLbl")
            DataGridView1.Columns("QTY_READ").HeaderText = Util.GetResxMessage("OutboundReaderPackingSlipValidatingReadLbl")
            ' "0.##" shows 12.50 as 12.5 and 3.00 as 3.
            DataGridView1.Columns("PSL_QTY").DefaultCellStyle.Format = "0.##"
            DataGridView1.Columns("QTY_READ").DefaultCellStyle.Format = "0.##"
            TxtPackingSlip.ReadOnly = True
            TxtSku.ReadOnly = False
            TxtQty.ReadOnly = False
            ShowProgress()
            TxtSku.Focus()
        End If
    End Sub

    ''' <summary>Adds a read of Qty units of Sku: refused when the slip does not carry the SKU or carries fewer units.</summary>
    Private Sub ReadSku(Sku As String, Qty As Decimal)
        ' SKUs match regardless of case. If a SKU appears on several lines, reads always count
        ' against the first one.
        Dim Line = Lines.Rows.Cast(Of DataRow).FirstOrDefault(Function(r) String.Equals(Convert.ToString(r("MAI_SKU")), Sku, StringComparison.OrdinalIgnoreCase))
        If Line Is Nothing Then
            TorreVo.CCLUtilidades.ShowAlert(String.Format(Util.GetResxMessage("OutboundReaderPackingSlipValidatingSkuAlert"), Sku))
        ElseIf Qty <= 0 OrElse Line("QTY_READ") + Qty > Line("PSL_QTY") Then
            TorreVo.CCLUtilidades.ShowAlert(String.Format(Util.GetResxMessage("OutboundReaderPackingSlipValidatingOverReadAlert"), Sku, Line("PSL_QTY") - Line("QTY_READ")))
        Else
            Line("QTY_READ") += Qty
            ShowProgress()
            ' When this read completes the slip, closing is offered at once.
            If BtnClosePackingSlip.Enabled Then ClosePackingSlip()
        End If
    End Sub

    Private Sub ShowProgress()
        Dim Expected As Decimal = Lines.Rows.Cast(Of DataRow).Sum(Function(r) CDec(r("PSL_QTY")))
        Dim Read As Decimal = Lines.Rows.Cast(Of DataRow).Sum(Function(r) CDec(r("QTY_READ")))
        LblTotal.Text = Read.ToString("0.##") & " / " & Expected.ToString("0.##")
        ' For example, 7 of 8 read gives 87.5, and CInt rounds it to 88. Reads are capped at
        ' PSL_QTY, so the value never passes 100.
        ProgressBar1.Value = If(Expected = 0, 0, CInt(Read * 100 / Expected))
        ' Closing is enabled only when every unit is read exactly. A slip whose quantities add up
        ' to 0 can never be closed here.
        BtnClosePackingSlip.Enabled = Expected > 0 AndAlso Read = Expected
    End Sub

    ''' <summary>Closes the fully read packing slip and dispatches its order, once the user confirms.</summary>
    Private Sub ClosePackingSlip()
        ' If the user declines, the slip stays loaded and fully read, and the enabled button can
        ' close it later.
        If Not TorreVo.CCLUtilidades.Confirmacion(Util.GetResxMessage("TinPackingSlipCloseMsgBoxConfirmAlert"), MessageBoxDefaultButton.Button1) Then Return
        ' Both procedures run in this order. If the first throws, the second does not run, and the
        ' error goes to the caller's catch.
        service.SpClosePackingSlipVld(PackingSlipId, "Y")
        service.SpClosePackingSlip(PackingSlipId, "Y", ctx.UserName)
        Initialize()
        TorreVo.CCLUtilidades.ShowAlert(Util.GetResxMessage("OutboundReaderPackingSlipValidatingClosedAlert"))
    End Sub

    Private Sub TxtPackingSlip_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPackingSlip.KeyPress
        If e.KeyChar <> ChrW(13) OrElse TxtPackingSlip.ReadOnly Then Return
        e.Handled = True
        Try
            ' Non-numeric text resets the form.
            If IsNumeric(TxtPackingSlip.Text.Trim) Then LoadPackingSlip(CLng(TxtPackingSlip.Text.Trim)) Else Initialize()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>Enter on the SKU (or on the quantity) reads it; the quantity typed first, else 1.</summary>
    Private Sub TxtSku_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSku.KeyPress, TxtQty.KeyPress
        ' Enter in either the SKU or the quantity box reads, and both need a SKU.
        If e.KeyChar <> ChrW(13) OrElse TxtSku.ReadOnly OrElse TxtSku.Text.Trim = "" Then Return
        e.Handled = True
        Try
            ' A non-numeric quantity is refused and nothing is read.
            If TxtQty.Text.Trim <> "" AndAlso Not IsNumeric(TxtQty.Text.Trim) Then
                TorreVo.CCLUtilidades.ShowAlert(Util.GetResxMessage("TobOutboundOrdersInterfaceQtyNotValidAlert"))
            Else
                ' CDec reads the quantity with the machine's culture.
                ReadSku(TxtSku.Text.Trim, If(TxtQty.Text.Trim = "", 1D, CDec(TxtQty.Text.Trim)))
            End If
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        Finally
            ' Both boxes are cleared after every attempt, so a typed quantity applies to one read
            ' only.
            TxtSku.Text = ""
            TxtQty.Text = ""
            TxtSku.Focus()
        End Try
    End Sub

    Private Sub BtnClosePackingSlip_Click(sender As Object, e As EventArgs) Handles BtnClosePackingSlip.Click
        Try
            ClosePackingSlip()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub BtnRestart_Click(sender As Object, e As EventArgs) Handles BtnRestart.Click
        ' Restarting drops every read of the loaded slip without closing it.
        Initialize()
    End Sub

    Private Sub OutboundReaderPackingSlipValidatingForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F4 does the same as the restart button.
        If e.KeyCode = Keys.F4 Then Initialize()
    End Sub
End Class
