Public Class PackingForm
    Private ctx As FensaLia.SecurityContext
    Private ServiceReports As IServiceReports = New ServiceReports
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        ctx = _ctx
        SetResources()
    End Sub
    Private Sub SetResources()
        ' Labels are read once during construction, so a language change shows only on a newly
        ' opened form.
        Using resourcelang As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = resourcelang.GetString("InventoryPackingFormLbl")
            LblTitle.Text = resourcelang.GetString("AppTitlePackingQueryLbl")
            BtnSearch.Text = resourcelang.GetString("AppSearchBtn")
            LblOrderId.Text = resourcelang.GetString("InventoryOrderIdLbl")
            LblOrder.Text = resourcelang.GetString("InventoryOrderLbl")
            LblPurchaseOrder.Text = resourcelang.GetString("InventoryPurchaseOrderLbl")
            LblSku.Text = resourcelang.GetString("InventoryItemsFormSkuLbl")
            LblLpnCode.Text = resourcelang.GetString("InventoryLpnCodeLbl")
            LblPackingSlip.Text = resourcelang.GetString("PackingPacksinSlipLbl")
            GrpDates.Text = resourcelang.GetString("InventoryGrpDateInterfaceLb")
            ChkDatesInterface.Text = resourcelang.GetString("InventoryChkDatesLb")
            LblDateCreateBegin.Text = resourcelang.GetString("InventoryCreatedBeginLb")
            LblDateCreateEnd.Text = resourcelang.GetString("InventoryCreatedEndLb")
            GrpDateCloseLpn.Text = resourcelang.GetString("InventoryGrpDateLpnCodeLb")
            ' Both date groups share the same checkbox and begin/end label keys.
            ChkDates.Text = resourcelang.GetString("InventoryChkDatesLb")
            LblDateCloseLpnBegin.Text = resourcelang.GetString("InventoryCreatedBeginLb")
            LblDateCloseLpnEnd.Text = resourcelang.GetString("InventoryCreatedEndLb")
            LblReportSimple.Text = resourcelang.GetString("ReportSimpleLb")
            ChkReportSimple.Text = resourcelang.GetString("ReportSimpleYesLb")
            LblPathMenu.Text = resourcelang.GetString("InventoryPackingFormPathMenuLbl")
        End Using
    End Sub
    Private Sub RefreshReport()
    End Sub
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        RefreshReport()
    End Sub

    Private Sub PackingForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ReportViewer1.RefreshReport()
            TxtOrderId.Focus()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub TxtOrderId_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOrderId.KeyPress
        ' Setting Handled to True swallows the key, so only characters the helper lets through
        ' reach the box.
        e.Handled = Util.TxtOnlyNumber(e.KeyChar, Nothing)
    End Sub
    ''' <summary>
    ''' Enter in any of these five boxes runs the same refresh as the search button.
    ''' </summary>
    Private Sub TxtOrder_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtOrderId.KeyUp,
                                                                                 TxtOrder.KeyUp,
                                                                                 TxtLpnCode.KeyUp,
                                                                                 TxtPurchaseOrder.KeyUp,
                                                                                 TxtSku.KeyUp
        If e.KeyCode = Keys.Enter Then
            RefreshReport()
        End If
    End Sub
    ''' <summary>
    ''' The designer starts this box checked with its close-date pickers enabled. The pickers only
    ''' follow the box when its state changes, so the designer's starting values must agree.
    ''' </summary>
    Private Sub ChkDates_CheckedChanged(sender As Object, e As EventArgs) Handles ChkDates.CheckedChanged
        DtpDateCloseBegin.Enabled = ChkDates.Checked
        DtpDateCloseEnd.Enabled = ChkDates.Checked
    End Sub
    ''' <summary>
    ''' This box starts unchecked with its pickers disabled in the designer, for the same reason as
    ''' the close-date box.
    ''' </summary>
    Private Sub ChkDatesInterface_CheckedChanged(sender As Object, e As EventArgs) Handles ChkDatesInterface.CheckedChanged
        DtpDateBegin.Enabled = ChkDatesInterface.Checked
        DtpDateEnd.Enabled = ChkDatesInterface.Checked
    End Sub

End Class
