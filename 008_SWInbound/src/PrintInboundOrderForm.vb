Imports Microsoft.Reporting.WinForms

''' <summary>
''' The inbound order as a report: its header, its lines and the owner, with the captions from the
''' language file.
''' </summary>
Public Class PrintInboundOrderForm
    Inherits Form

    ''' <summary>
    ''' Holds the caller's context; its Owner feeds DataSet3, and its Owner and Depot names feed the
    ''' report parameters on every load.
    ''' </summary>
    Private ctx As SecurityContext
    ''' <summary>
    ''' Each service call opens its own context, so each load reads the order lines from the
    ''' database again.
    ''' </summary>
    Private ServiceInbound As IServiceInbound = New ServiceInbound
    Private InboundOrder As VIB_INBOUND_ORDERS_VO1
    ''' <summary>
    ''' WithEvents lets the viewer's ReportRefresh event reach the load handler below.
    ''' </summary>
    Friend WithEvents ReportViewer1 As New ReportViewer With {.Dock = DockStyle.Fill}

    Public Sub New(ByRef _ctx As SecurityContext, InboundOrder As VIB_INBOUND_ORDERS_VO1)
        ctx = _ctx
        Me.InboundOrder = InboundOrder
        ClientSize = New Size(900, 600)
        Controls.Add(ReportViewer1)
        Text = Util.GetResxMessage("TibInboundOrdersPrintFrmLbl")
    End Sub

    ''' <summary>
    ''' The handler also runs on ReportRefresh, so the viewer's refresh button rebuilds the data
    ''' sources and parameters instead of reusing the ones from the first load.
    ''' </summary>
    Private Sub PrintInboundOrderForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load, ReportViewer1.ReportRefresh
        Try
            With ReportViewer1.LocalReport
                .ReportEmbeddedResource = "SWInbound.InboundOrder.rdlc"
                ' Clearing first matters because this handler runs again on each refresh;
                ' otherwise DataSet1 to DataSet3 would be added a second time.
                .DataSources.Clear()
                ' Skip 0 and Take 0 return every line of the order, and a Nothing sort orders them
                ' by IOL_ID.
                .DataSources.Add(New ReportDataSource("DataSet1", ServiceInbound.TibInboundOrderLinesGetListVO1(InboundOrder.IBO_ID, 0, 0, Nothing)))
                ' The single order and owner are wrapped in one-element arrays because a report
                ' data source takes a collection.
                .DataSources.Add(New ReportDataSource("DataSet2", {InboundOrder}))
                .DataSources.Add(New ReportDataSource("DataSet3", {ctx.Owner}))
                Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
                    ' The title caption is read from the language file, and ProcessDateLbl carries
                    ' the current time as day/month/year hours:minutes.
                    .SetParameters({New ReportParameter("TitleLbl", rs.GetString("TibInboundOrdersPrintFrmLbl")),
                                    New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME),
                                    New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME),
                                    New ReportParameter("ProcessDateLbl", Now.ToString("dd/MM/yyyy HH:mm"))})
                End Using
            End With
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            ' Any failure shows the innermost exception's message, and the form stays open with
            ' whatever the viewer last held.
            TorreVo.CCLUtilidades.ShowError(Util.GetInnerExceptionMessage(ex))
        End Try
    End Sub
End Class
