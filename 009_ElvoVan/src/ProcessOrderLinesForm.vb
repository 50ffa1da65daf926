' Shows a Windows Forms dialog that renders a local RDLC report of the order lines for one
' outbound process. The constructor stores the security context and the process id, then localizes
' the captions. Load calls RefreshReport, which takes parameters from the resource file and the
' context. It then binds the line list and the current owner as two data sources and redraws the
' viewer. The viewer's ReportRefresh event calls RefreshReport again, so a refresh rebuilds both
' parameters and data.
Imports Microsoft.Reporting.WinForms
Imports FensaLia
Imports TorreVo

Public Class ProcessOrderLinesForm

    Private ctx As SecurityContext
    ''' <summary>
    ''' Each form instance gets its own service, which supplies both the process header and the line
    ''' list.
    ''' </summary>
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound()
    ''' <summary>
    ''' The key for the title captions and for both service queries.
    ''' </summary>
    Private ProcessId As Long
    Private ProcessState As String

    Public Sub New(ByRef _ctx As SecurityContext, ProcessId As Long)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx
        Me.ProcessId = ProcessId
        ' Runs after ProcessId is assigned, because the title captions format it in.
        Call SetResources()
    End Sub

    Private Sub ProcessOrderLinesForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ReportViewer1.RefreshReport()
            ' Builds parameters and data sources after the viewer's initial refresh call.
            Call RefreshReport()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub SetResources()
        Using rsx As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)
            ' The resource string's format placeholder takes ProcessId, and the same text is
            ' reused for the label and the report title.
            Me.Text = String.Format(rsx.GetString("PrintOutboundProcessTitleLbl"), ProcessId)
            Me.BtnClose.Text = rsx.GetString("AppCloseBtn")
            Me.LblTitle.Text = String.Format(rsx.GetString("PrintOutboundProcessTitleLbl"), ProcessId)
            Me.LblPathMenu.Text = rsx.GetString("PrintPickingTaskLinesPathMenuLbl")
        End Using
    End Sub

    Private Sub RefreshReport()
        Try
            Me.ReportViewer1.Visible = True
            ' Assigned before SetParameters, since parameters are checked against the loaded
            ' report definition.
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan.Report1.rdlc"

            Dim Process As TOB_PROCESS_ORDERS = ServiceOutbound.TobProcessOrdersGetByKey(ProcessId)

            Using rsx As Resources.ResXResourceSet = New Resources.ResXResourceSet(My.Resources.langFile)

                ' Each name must match a parameter declared in the report, or SetParameters throws
                ' and the catch below shows the error.
                Dim rParams As List(Of ReportParameter) = New List(Of ReportParameter)
                rParams.Add(New ReportParameter("TitleLbl", String.Format(rsx.GetString("PrintOutboundProcessTitleLbl"), ProcessId)))
                rParams.Add(New ReportParameter("ProcessDateLbl", rsx.GetString("DefaultRdclProcessDateLbl")))
                rParams.Add(New ReportParameter("ProcessTimeLbl", rsx.GetString("DefaultRdclProcessTimeLbl")))
                rParams.Add(New ReportParameter("DepotNameLbl", rsx.GetString("PackingSlipRdclDepotNameLbl")))
                rParams.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
                rParams.Add(New ReportParameter("OwnerNameLbl", rsx.GetString("PackingSlipRdclOwnerNameLbl")))
                rParams.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))
                rParams.Add(New ReportParameter("PurchaseOrderLbl", rsx.GetString("AppPurchaseOrderLbl")))
                rParams.Add(New ReportParameter("OrderLbl", rsx.GetString("AppOrderLbl")))
                rParams.Add(New ReportParameter("Order2Lbl", rsx.GetString("AppOrder2Lbl")))
                rParams.Add(New ReportParameter("InvoiceLbl", rsx.GetString("AppInvoiceLbl")))
                rParams.Add(New ReportParameter("SkuLbl", rsx.GetString("PickingRdclSkuLbl")))
                rParams.Add(New ReportParameter("UnitsLbl", rsx.GetString("AppUnistLbl")))
                rParams.Add(New ReportParameter("BoxesLbl", rsx.GetString("AppBoxexLbl")))
                rParams.Add(New ReportParameter("BalancesLbl", rsx.GetString("AppBalancesLbl")))
                rParams.Add(New ReportParameter("QtyRequestLbl", rsx.GetString("AppQtyRequestLbl")))
                rParams.Add(New ReportParameter("QtyReservedLbl", rsx.GetString("AppQtyReserverdLbl")))
                rParams.Add(New ReportParameter("QtyAssignedLbl", rsx.GetString("AppQtyAssignedLbl")))
                rParams.Add(New ReportParameter("QtyEnlistedLbl", rsx.GetString("AppQtyEnlistedLbl")))
                rParams.Add(New ReportParameter("QtyShippedLbl", rsx.GetString("AppQtyShippedLbl")))
                rParams.Add(New ReportParameter("PageNumberLbl", rsx.GetString("DefaultRdclPageNumberLbl")))
                ' Lowercasing first matters because ToTitleCase leaves all-capital words
                ' unchanged: "NORTH DEPOT" becomes "north depot", then "North Depot" under the
                ' current culture.
                Dim CopyRightText As String = String.Format(rsx.GetString("DefaultRdclCopyrightLbl"), System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant()))
                rParams.Add(New ReportParameter("CopyrightLbl", CopyRightText))
                Me.ReportViewer1.LocalReport.SetParameters(rParams.ToArray())
            End Using

            Dim TaskLines As List(Of VOB_PROCESS_ORDERLINES_VO2) = ServiceOutbound.VobProcessOrderLineGetList(ProcessId)

            ' Clearing stops repeated refreshes from stacking duplicate data sources, and
            ' "DataSet1" and "DataSet2" must match the report's dataset names.
            Me.ReportViewer1.LocalReport.DataSources.Clear()
            Dim rd As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", TaskLines)
            Me.ReportViewer1.LocalReport.DataSources.Add(rd)

            ' The single owner is wrapped in a one-item list because a report data source binds to
            ' a collection.
            Dim Owners As List(Of TMT_OWNERS) = New List(Of TMT_OWNERS)
            Owners.Add(ctx.Owner)
            Dim rd2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource("DataSet2", Owners)
            Me.ReportViewer1.LocalReport.DataSources.Add(rd2)

            Me.ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            ' Failures are shown to the user instead of propagating, so the viewer stays open with
            ' whatever it last rendered.
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub ReportViewer1_ReportRefresh(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ReportViewer1.ReportRefresh
        ' Rebuilds parameters and data whenever the viewer refreshes.
        Call RefreshReport()
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
