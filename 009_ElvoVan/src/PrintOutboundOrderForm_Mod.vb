Imports Microsoft.Reporting.WinForms

''' <summary>
''' Prints one outbound order: its lines (DataSet1) and header (DataSet2) in the layout the owner and
''' depot set up for the document type ("oodl" for the order, or the type given, e.g. "oodl_pos"),
''' else the standard OutboundOrder.rdlc.
''' </summary>
Public Class PrintOutboundOrderForm_Mod
    Inherits System.Windows.Forms.Form

    Private ctx As FensaLia.SecurityContext
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    Private Row As DataRow
    Private TypeReport As String
    Friend WithEvents ReportViewer1 As New ReportViewer With {.Dock = DockStyle.Fill}

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, Row As DataRow, TypeReport As String)
        ctx = _ctx
        Me.Row = Row
        ' An empty or Nothing type becomes "oodl", so the plain print button, which passes "",
        ' gets the order layout. The "oodl_pos" type passes through unchanged.
        Me.TypeReport = If(String.IsNullOrEmpty(TypeReport), "oodl", TypeReport)
        Controls.Add(ReportViewer1)
        Size = New Size(900, 600)
        Using r As New Resources.ResXResourceSet(My.Resources.langFile)
            ' The title's resource string is formatted with the row's OBO_ID in place of {0}.
            Text = String.Format(r.GetString("PrintOutboundOrderTitleLbl"), Row("OBO_ID"))
        End Using
    End Sub

    Private Sub PrintOutboundOrderForm_Mod_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The layout name configured for this owner, depot and document type is looked up on
            ' every load.
            Dim rdlc As String = ServiceOutbound.TmtDocumentFilGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TypeReport)
            ' A Nothing result falls back to OutboundOrder.rdlc. Either name is loaded as an
            ' embedded resource under the "ElvoVan." prefix.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan." & If(rdlc, "OutboundOrder.rdlc")
            ' Clone copies only the schema and ImportRow adds this one row, so DataSet2 holds just
            ' this order and not the whole table the row belongs to.
            Dim Header As DataTable = Row.Table.Clone()
            Header.ImportRow(Row)
            ReportViewer1.LocalReport.DataSources.Clear()
            ' The order lines are fetched by the row's OBO_ID and bound as DataSet1.
            ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DataSet1", ServiceOutbound.TobOutboundOrderLinesGetListVo2(CLng(Row("OBO_ID")))))
            ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DataSet2", Header))
            ReportViewer1.LocalReport.SetParameters({New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME), New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME)})
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            ' Any failure, including an unknown layout or parameter, is shown, and the viewer then
            ' displays no report.
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

End Class
