' Shows a maximized window that renders a local RDLC report for one process id. The constructor
' stores the security context and the id, then localizes the captions from the language resource
' file. Loading the form builds the report. RefreshReport picks the embedded report definition and
' fills its label parameters from the same resources, plus the depot and owner names. It then
' binds the process's table as DataSet1 and the current owner as DataSet2 before rendering. The
' viewer's own refresh event runs this whole build again, so parameters and data are fetched anew
' each time.
Imports FensaLia
Imports Microsoft.Reporting.WinForms
Imports System.Globalization

Public Class CartonizacionCxsReportForm

    Private ctx As SecurityContext
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound

    ''' <summary>
    ''' Chooses which rows the service returns and fills the {0} placeholder in the window and
    ''' report titles.
    ''' </summary>
    Private ProcessId As Int64
    Private ProcessState As String

    Sub New(ByRef _ctx As SecurityContext, ByVal ProcessId As Int64)

        InitializeComponent()
        WindowState = FormWindowState.Maximized
        ctx = _ctx
        Me.ProcessId = ProcessId

        ' Runs after ProcessId is assigned because the titles format it.
        SetResources()

    End Sub

    Private Sub CartonizacionCxsReportForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Try
            ' Any error here is rethrown to the caller, unlike errors inside RefreshReport, which
            ' are shown and swallowed.
            ReportViewer1.RefreshReport()
            RefreshReport()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub SetResources()

        Using Rs = New System.Resources.ResXResourceSet(My.Resources.langFile)
            ' For process 42, a resource such as "Cartonization {0}" becomes "Cartonization 42".
            Text = String.Format(Rs.GetString("CartonizacionCxsReportForm"), ProcessId)
            BtnClose.Text = Rs.GetString("AppCloseBtn")
            LblTitle.Text = String.Format(Rs.GetString("CartonizacionCxsReportForm"), ProcessId)
        End Using

    End Sub

    Private Sub RefreshReport()

        Try
            ReportViewer1.Visible = True

            ' The definition is looked up by its namespace-qualified embedded resource name, so
            ' renaming the project namespace or the .rdlc file breaks the lookup.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan.CartonizacionCxsReport.rdlc"
            Using BrsDefault = New System.Resources.ResXResourceSet(My.Resources.langFile)

                'Header
                Dim ReportParameterList = New List(Of ReportParameter)()
                ' Each parameter name here must match one declared in the report definition, or
                ' SetParameters rejects the list.
                ReportParameterList.Add(New ReportParameter("TitleLbl", String.Format(BrsDefault.GetString("CartonizacionCxsReportForm"), ProcessId)))
                ReportParameterList.Add(New ReportParameter("DateProcessLbl", BrsDefault.GetString("DefaultRdclProcessDateLbl")))
                ReportParameterList.Add(New ReportParameter("HourProcessLbl", BrsDefault.GetString("DefaultRdclProcessTimeLbl")))
                ReportParameterList.Add(New ReportParameter("DepotLbl", BrsDefault.GetString("PackingSlipRdclDepotNameLbl")))
                ReportParameterList.Add(New ReportParameter("DepotLblValue", ctx.Depot.DPT_NAME))
                ReportParameterList.Add(New ReportParameter("OwnerLbl", BrsDefault.GetString("PackingSlipRdclOwnerNameLbl")))
                ReportParameterList.Add(New ReportParameter("OwnerLblValue", ctx.Owner.OWN_NAME))
                ReportParameterList.Add(New ReportParameter("InvoiceLbl", BrsDefault.GetString("AppInvoiceLbl")))
                ReportParameterList.Add(New ReportParameter("EachQtyLbl", BrsDefault.GetString("AppQtyLbl")))
                ReportParameterList.Add(New ReportParameter("CaseCountLbl", BrsDefault.GetString("AppPackingLbl")))
                ReportParameterList.Add(New ReportParameter("ModuleQtyLbl", BrsDefault.GetString("AppBalancesLbl")))
                ReportParameterList.Add(New ReportParameter("ModuleCaseLbl", BrsDefault.GetString("AppBoxesBalancesLbl")))
                ReportParameterList.Add(New ReportParameter("NoInvoiceLbl", BrsDefault.GetString("AppNoInvoiceLbl")))
                ReportParameterList.Add(New ReportParameter("SealLbl", BrsDefault.GetString("AppSealLbl")))
                ReportParameterList.Add(New ReportParameter("TransLbl", BrsDefault.GetString("DefaultRdclSignatureCarrierLbl")))
                ReportParameterList.Add(New ReportParameter("PlacaLbl", BrsDefault.GetString("AppPlacaLbl")))
                ReportParameterList.Add(New ReportParameter("DriverLbl", BrsDefault.GetString("TmtTruckerNameGrp")))
                ReportParameterList.Add(New ReportParameter("DocumentLbl", BrsDefault.GetString("AppDocumentLbl")))
                ReportParameterList.Add(New ReportParameter("DateDispatchLbl", BrsDefault.GetString("AppDateDispatchLbl")))
                ReportParameterList.Add(New ReportParameter("TruckTypeLbl", BrsDefault.GetString("AppTruckTypeLbl")))
                ReportParameterList.Add(New ReportParameter("PhoneLbl", BrsDefault.GetString("AppPhoneLbl")))
                ReportParameterList.Add(New ReportParameter("DispatchedByLbl", BrsDefault.GetString("AppDispatchedByLbl")))
                ReportParameterList.Add(New ReportParameter("ReceivedByLbl", BrsDefault.GetString("AppReceivedByLbl")))

                'Footer
                ReportParameterList.Add(New ReportParameter("PageNumberLbl", BrsDefault.GetString("DefaultRdclPageNumberLbl")))
                ' The owner name is lowered and then title-cased under the current culture, so
                ' "NORTE SUR" becomes "Norte Sur".
                Dim CopyrightLbl As String = String.Format(BrsDefault.GetString("DefaultRdclCopyrightLbl"), CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant()))
                ReportParameterList.Add(New ReportParameter("CopyrightLbl", CopyrightLbl))

                'Parameters
                ReportViewer1.LocalReport.SetParameters(ReportParameterList.ToArray())
            End Using

            'DataSource
            Dim Cxs As DataTable = ServiceOutbound.GetListCxsVo3(ProcessId)
            ' Clearing first keeps repeated refreshes from piling up duplicate DataSet1 sources.
            ReportViewer1.LocalReport.DataSources.Clear()
            Dim reportDatasource = New ReportDataSource("DataSet1", Cxs)
            ReportViewer1.LocalReport.DataSources.Add(reportDatasource)

            ' ReportDataSource needs an enumerable, so the single owner is wrapped in a list and
            ' DataSet2 has exactly one row.
            Dim listOwner = New List(Of TMT_OWNERS)
            listOwner.Add(ctx.Owner)
            Dim rsOwner = New ReportDataSource("DataSet2", listOwner)
            ReportViewer1.LocalReport.DataSources.Add(rsOwner)

            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            ' Errors are reported to the user, and the form stays open with whatever the viewer
            ' last held.
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' A refresh from the viewer rebuilds the parameters and refetches the data from the service
    ''' instead of reusing the earlier table.
    ''' </summary>
    Private Sub ReportViewer1_ReportRefresh(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ReportViewer1.ReportRefresh
        RefreshReport()
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub

End Class
