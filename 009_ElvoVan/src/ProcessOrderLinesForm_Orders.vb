' Shows a local report of the order lines that belong to one outbound process, with captions read
' from the language resource file. The constructor stores the security context and process id,
' then translates the form. On load, RefreshReport sets the embedded report definition and passes
' translated labels plus the depot and owner names as parameters. It then binds the process order
' lines as DataSet1 and the current owner as DataSet2. The viewer's own refresh event runs the
' same routine, so each refresh reloads labels and lines from the outbound service.
Imports TorreVo
Imports Microsoft.Reporting.WinForms
Imports FensaLia

Public Class ProcessOrderLinesForm_Orders
    Dim ctx As SecurityContext
    Dim ServiceOutbound As IServiceOutbound = New ServiceOutbound()
    Private ProcessId As Long
    Private ProcessState As String

    ''' <summary>
    ''' The context is kept for the form's lifetime, and RefreshReport reads the depot and owner
    ''' from it, so it must carry both.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, ProcessId As Long)
        ' Inicializar la form
        InitializeComponent()

        ' Añadir los datos que vienen de fuera
        ctx = _ctx

        Me.ProcessId = ProcessId
        ' Traducir la form
        SetResources()
    End Sub

    Private Sub ProcessOrderLinesForm_Orders_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ReportViewer1.RefreshReport()
            RefreshReport()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub SetResources()
        Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
            ' The title resource is formatted with the process id, so a "{0}" in the text shows
            ' which process is printed.
            Me.Text = String.Format(rs.GetString("PrintOutboundProcessTitleLbl"), Me.ProcessId)

            BtnClose.Text = rs.GetString("AppCloseBtn")

            LblTitle.Text = String.Format(rs.GetString("PrintOutboundProcessTitleLbl"), Me.ProcessId)
            LblPathMenu.Text = rs.GetString("PrintPickingTaskLinesPathMenuLbl")
        End Using
    End Sub
    Private Sub RefreshReport()
        Try
            ReportViewer1.Visible = True
            ' The name is the project namespace plus the file name, and it must be set before
            ' SetParameters because parameters are checked against the definition.
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan.ProcessOrderLinesForm_Orders.rdlc"

            Dim Process As TOB_PROCESS_ORDERS = ServiceOutbound.TobProcessOrdersGetByKey(Me.ProcessId)

            Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
                Dim parametersList As New List(Of ReportParameter)
                ' Each parameter name must match one declared in the report definition, or
                ' SetParameters fails and the catch below shows the error.
                parametersList.Add(New ReportParameter("TitleLbl", String.Format(rs.GetString("PrintOutboundProcessTitleLbl"), Me.ProcessId)))
                parametersList.Add(New ReportParameter("ProcessDateLbl", rs.GetString("DefaultRdclProcessDateLbl")))
                parametersList.Add(New ReportParameter("ProcessTimeLbl", rs.GetString("DefaultRdclProcessTimeLbl")))
                parametersList.Add(New ReportParameter("DepotNameLbl", rs.GetString("PackingSlipRdclDepotNameLbl")))
                parametersList.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
                parametersList.Add(New ReportParameter("OwnerNameLbl", rs.GetString("PackingSlipRdclOwnerNameLbl")))
                parametersList.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))
                parametersList.Add(New ReportParameter("PurchaseOrderLbl", rs.GetString("AppPurchaseOrderLbl")))
                parametersList.Add(New ReportParameter("OrderLbl", rs.GetString("AppOrderLbl")))
                parametersList.Add(New ReportParameter("Order2Lbl", rs.GetString("AppOrder2Lbl")))
                parametersList.Add(New ReportParameter("InvoiceLbl", rs.GetString("AppInvoiceLbl")))


                parametersList.Add(New ReportParameter("SkuLbl", rs.GetString("PickingRdclSkuLbl")))
                parametersList.Add(New ReportParameter("SkuDescriptionLbl", rs.GetString("AppDescription")))
                parametersList.Add(New ReportParameter("UnitsLbl", rs.GetString("AppUnistLbl")))
                parametersList.Add(New ReportParameter("BoxesLbl", rs.GetString("AppBoxexLbl")))
                parametersList.Add(New ReportParameter("BalancesLbl", rs.GetString("AppBalancesLbl")))

                parametersList.Add(New ReportParameter("QtyRequestLbl", rs.GetString("AppQtyRequestLbl")))
                parametersList.Add(New ReportParameter("QtyReservedLbl", rs.GetString("AppQtyReserverdLbl")))
                parametersList.Add(New ReportParameter("QtyAssignedLbl", rs.GetString("AppQtyAssignedLbl")))
                parametersList.Add(New ReportParameter("QtyEnlistedLbl", rs.GetString("AppQtyEnlistedLbl")))
                parametersList.Add(New ReportParameter("QtyShippedLbl", rs.GetString("AppQtyShippedLbl")))

                parametersList.Add(New ReportParameter("PageNumberLbl", rs.GetString("DefaultRdclPageNumberLbl")))
                Dim copyRight As String = String.Format(rs.GetString("DefaultRdclCopyrightLbl"), Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant))
                parametersList.Add(New ReportParameter("CopyrightLbl", copyRight))
                Me.ReportViewer1.LocalReport.SetParameters(parametersList.ToArray())
            End Using
            Dim ProcessOrderLinesContainer As List(Of VOB_PROCESS_ORDERLINES_VO2) = ServiceOutbound.VobProcessOrderLineGetList(ProcessId)

            ' Clearing first keeps repeated refreshes from adding a second DataSet1 and DataSet2.
            ReportViewer1.LocalReport.DataSources.Clear()
            Dim rdsProcessOutboundLines As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", ProcessOrderLinesContainer)
            Me.ReportViewer1.LocalReport.DataSources.Add(rdsProcessOutboundLines)

            ' A report data source takes a collection, so the single owner record is wrapped in a
            ' one-item list.
            Dim OwnerReportVO As New List(Of TMT_OWNERS)
            OwnerReportVO.Add(ctx.Owner)
            Dim rdsOwner As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet2", OwnerReportVO)
            Me.ReportViewer1.LocalReport.DataSources.Add(rdsOwner)

            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            ' Any failure while loading is shown to the user instead of propagating, so the form
            ' stays open with whatever the viewer already holds.
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hooking the viewer's refresh makes its refresh action rebuild parameters and data sources,
    ''' not just redraw old data.
    ''' </summary>
    Private Sub ReportViewer1_ReportRefresh(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ReportViewer1.ReportRefresh
        RefreshReport()
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
