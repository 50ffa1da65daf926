''' <summary>
''' Lets a user count closed cases (LPNs) for the current owner and depot, filtered by order,
''' purchase order, SKU, LPN code, packing slip and two optional date ranges, and shows the total in
''' a local RDLC report. The constructor keeps the security context and fills labels from the
''' language resource. Searching, either by the button or by Enter in a text box, calls
''' RefreshReport. RefreshReport asks the reports service for the count, then feeds the report a
''' single row that repeats the filters next to that total. The two date checkboxes only switch
''' their pickers on and off.
''' </summary>
Public Class PackingForm
    ''' <summary>
    ''' Supplies the owner and depot IDs for the count query, and the names shown in the report
    ''' header; it is set once in the constructor.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private ServiceReports As IServiceReports = New ServiceReports
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        ctx = _ctx
        ' Runs after InitializeComponent because it writes to controls the designer creates.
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
    ''' <summary>
    ''' Counts the closed cases (LPNs) that match the filters and shows the total, with the filters
    ''' used, in the report.
    ''' </summary>
    Private Sub RefreshReport()
        Try
            BtnSearch.Enabled = False
            Cursor = Cursors.WaitCursor
            ReportViewer1.Visible = True
            ' Chooses the simple or full layout first, so the parameters and data sources set
            ' below go to the layout the user picked.
            ReportViewer1.LocalReport.ReportEmbeddedResource = If(ChkReportSimple.Checked, "DalvaTro.PackingSimple.rdlc", "DalvaTro.Packing.rdlc")
            ' A blank box becomes 0, so "  " gives 0 and "123" gives 123; text CLng cannot convert
            ' throws and ends in the Catch below.
            Dim OrderId As Long = If(TxtOrderId.Text.Trim = "", 0, CLng(TxtOrderId.Text))
            ' Same blank-to-0 rule as the order ID; no key filter is attached to this box, so
            ' typed letters reach CLng and surface as the error message.
            Dim PackingSlip As Long = If(TxtPackingSlip.Text.Trim = "", 0, CLng(TxtPackingSlip.Text))
            ' Both date ranges go to the service with their checkbox flags even when a box is
            ' unchecked; .Date drops the pickers' time of day.
            Dim Total As Long = ServiceReports.TobPackingGetTotalCasesVo1(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, ChkDatesInterface.Checked,
                                                                          DtpDateBegin.Value.Date, DtpDateEnd.Value.Date, OrderId, TxtOrder.Text.Trim,
                                                                          TxtPurchaseOrder.Text.Trim, TxtLpnCode.Text.Trim, TxtSku.Text.Trim,
                                                                          ChkDates.Checked, PackingSlip, DtpDateCloseBegin.Value.Date, DtpDateCloseEnd.Value.Date)
            ' Labels are read again on every refresh, unlike the form labels, so the report
            ' follows the current language file.
            Using resx As New System.Resources.ResXResourceSet(My.Resources.langFile)
                Dim parameters As New List(Of Microsoft.Reporting.WinForms.ReportParameter) From {
                    New Microsoft.Reporting.WinForms.ReportParameter("TitleLbl", resx.GetString("InventoryPackingFormLbl")),
                    New Microsoft.Reporting.WinForms.ReportParameter("DepotNameLbl", resx.GetString("DefaultRdclDepotNameLbl")),
                    New Microsoft.Reporting.WinForms.ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME),
                    New Microsoft.Reporting.WinForms.ReportParameter("OwnerNameLbl", resx.GetString("DefaultRdclOwnerNameLbl")),
                    New Microsoft.Reporting.WinForms.ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME),
                    New Microsoft.Reporting.WinForms.ReportParameter("CopyrightLbl", String.Format(resx.GetString("DefaultRdclCopyrightLbl"), Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant)))}
                ReportViewer1.LocalReport.SetParameters(parameters.ToArray)
            End Using
            ' Clearing first keeps repeated searches from piling up extra DataSet1/DataSet2
            ' sources.
            ReportViewer1.LocalReport.DataSources.Clear()
            ' The report gets exactly one row that echoes the filters, with 0 for blank numeric
            ' ones, plus the returned total.
            Dim Cases = New List(Of VOB_PACKING_TOTALS) From {New VOB_PACKING_TOTALS With {.OBO_ID = OrderId, .OBO_ORDER = TxtOrder.Text.Trim,
                .OBO_PURCHASE_ORDER = TxtPurchaseOrder.Text.Trim, .LPN_CODE = TxtLpnCode.Text.Trim, .MAI_SKU = TxtSku.Text.Trim, .TPS_ID = PackingSlip, .TOTAL_CASES = Total}}
            ReportViewer1.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", Cases))
            ' DataSet2 holds the current owner as a one-item list for the report's owner fields.
            ReportViewer1.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DataSet2", New List(Of FensaLia.TMT_OWNERS) From {ctx.Owner}))
            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            ' Any failure in the steps above, from a bad number to a service or report error, ends
            ' up here as a message box instead of closing the form.
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            ' Runs on success and on failure, so the button and cursor never stay in their busy
            ' state.
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        RefreshReport()
    End Sub

    Private Sub PackingForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Renders the viewer once on load, before any search has set a report or data.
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
        ' Checked on KeyUp, so the search starts when Enter is released.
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
