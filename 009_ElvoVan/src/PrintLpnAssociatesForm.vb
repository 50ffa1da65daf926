' Shows a printable report of the LPN associates for a single outbound task. The constructor
' stores the security context and the task, then sets the localized window captions. Loading the
' form and refreshing the viewer both rebuild the report through RefreshReport. That rebuild sets
' the localized parameters, fetches the task's rows from the outbound service and binds two data
' sources.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Resources
Imports TorreVo.CCLUtilidades
Imports FensaLia
Imports Microsoft.Reporting.WinForms

Public Class PrintLpnAssociatesForm

    Private ctx As SecurityContext
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    Private OutboundTasksVo1 As VOB_OUTBOUND_TASKS_VO1
    ''' <summary>
    ''' The context must carry a Depot and an Owner, because ReportPackingSlipLines reads their
    ''' names when building parameters.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, ByVal OutboundTasksVo1 As VOB_OUTBOUND_TASKS_VO1)
        InitializeComponent()
        WindowState = FormWindowState.Maximized
        ctx = _ctx
        Me.OutboundTasksVo1 = OutboundTasksVo1
        SetResources()
    End Sub

    Private Sub SetResources()
        Using resx As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            Text = resx.GetString("PrintPackingSlipOutboundFrmLbl")
            LblTitle.Text = resx.GetString("PrintPackingSlipOutboundTitleQueryLbl")
            LblPathMenu.Text = resx.GetString("PrintPackingSlipOutboundPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' A viewer refresh rebuilds parameters and data from scratch rather than reusing the previous
    ''' binding.
    ''' </summary>
    Private Sub ReportViewer1_ReportRefresh(ByVal sender As Object, ByVal e As CancelEventArgs) Handles ReportViewer1.ReportRefresh
        RefreshReport()
    End Sub

    ''' <summary>
    ''' Exceptions from building the report are caught here and passed to ShowError, so neither the
    ''' load nor a viewer refresh lets them escape.
    ''' </summary>
    Private Sub RefreshReport()
        Try
            ReportViewer1.Visible = True
            ReportPackingSlipLines()
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub ReportPackingSlipLines()
        ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan.LpnAssociates.rdlc"

        Using resx As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            Dim parameters As New List(Of ReportParameter)()
            ' The resource string is a format pattern whose placeholder receives the task id, so
            ' the title names the task being printed.
            parameters.Add(new ReportParameter("LpnAssociatesTitleLbl", string.Format(resx.GetString("LpnAssociatesTitleLbl"), OutboundTasksVo1.TSK_ID)))
            parameters.Add(New ReportParameter("ProcessDateLbl", resx.GetString("DefaultRdclProcessDateLbl")))
            parameters.Add(New ReportParameter("ProcessTimeLbl", resx.GetString("DefaultRdclProcessTimeLbl")))
            parameters.Add(New ReportParameter("DepotNameLbl", resx.GetString("PackingSlipRdclDepotNameLbl")))
            parameters.Add(new ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
            parameters.Add(New ReportParameter("OwnerNameLbl", resx.GetString("PackingSlipRdclOwnerNameLbl")))
            parameters.Add(new ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))
            parameters.Add(New ReportParameter("PackingSlipLbl", resx.GetString("LpnAssociatesPackingSlipLbl")))
            parameters.Add(New ReportParameter("OutboundOrderIdLbl", resx.GetString("LpnAssociatesOutorderIdLbl")))
            parameters.Add(New ReportParameter("OrderLbl", resx.GetString("LpnAssociatesOrderLbl")))
            parameters.Add(New ReportParameter("PurchaseOrderLbl", resx.GetString("LpnAssociatesPurchaseOrderLbl")))
            parameters.Add(New ReportParameter("LpnCodeLbl", resx.GetString("LpnAssociatesLpnCodeLbl")))
            parameters.Add(New ReportParameter("LpnStateLbl", resx.GetString("LpnAssociatesLpnStateLbl")))
            parameters.Add(New ReportParameter("TotalLbl", resx.GetString("LpnAssociatesTotalLbl")))
            parameters.Add(New ReportParameter("PageNumberLbl", resx.GetString("DefaultRdclPageNumberLbl")))
            dim copyright = string.Format(resx.GetString("DefaultRdclCopyrightLbl"), CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant()))
            parameters.Add(New ReportParameter("CopyrightLbl", copyright))

            ' Parameters are set before the data sources are bound, and all of them are passed in
            ' one call.
            ReportViewer1.LocalReport.SetParameters(parameters.ToArray())
        End Using
        
        Dim opdetails = ServiceOutbound.VobOutboundTasksVo4(OutboundTasksVo1.TSK_ID)

        ' Clearing first stops repeated refreshes from adding a second source named DataSet1 or
        ' DataSet2.
        ReportViewer1.LocalReport.DataSources.Clear()
        Dim reportDataSource1 As New ReportDataSource("DataSet1", opdetails)
        ReportViewer1.LocalReport.DataSources.Add(reportDataSource1)
        ' The single current owner is wrapped in a one-element list so it can be bound as
        ' DataSet2, which therefore always has exactly one row.
        Dim owns = new List(of TMT_OWNERS)()
        owns.Add(ctx.Owner)
        Dim reportDataSource2 As New ReportDataSource("DataSet2", owns)
        ReportViewer1.LocalReport.DataSources.Add(reportDataSource2)
        ReportViewer1.LocalReport.Refresh()

        ReportViewer1.RefreshReport()
    End Sub
    
    ''' <summary>
    ''' The viewer is refreshed once, and then the full report is built with its parameters and
    ''' data.
    ''' </summary>
    Private Sub PrintLpnAssociatesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ReportViewer1.RefreshReport()
            RefreshReport()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
