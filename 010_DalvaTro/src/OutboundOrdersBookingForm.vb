' Lets a user filter outbound order bookings by order number, unit of measure, SKU, description
' and an optional creation-date range, then shows the matches in an embedded local report. On
' load, a background worker fetches the owner's units of measure, and its completion handler binds
' them to the combo box on the UI thread. A search, from the button or from Enter in a text box,
' runs RefreshReport on the UI thread. RefreshReport sets localized report parameters, queries the
' report service with the filters and binds two data sources. The security context given to the
' constructor supplies the owner and depot for every query.
Imports CCLLibrary
Imports FensaLia
Imports System.ComponentModel
Imports FensaLia.model
Imports System.Resources
Imports Microsoft.Reporting.WinForms

Public Class OutboundOrdersBookingForm


#Region "Declarations"

    ''' <summary>
    ''' Objects to reference services and others
    ''' </summary>
    Private ctx As SecurityContext
    Private ServiceReports As IServiceReports = New ServiceReports
    ''' <summary>
    ''' Set to True once the unit list has been bound to the combo box.
    ''' </summary>
    Private FlatLoad As Boolean
    Dim WithEvents BackgroundWorker1 As New BackgroundWorker
    ''' <summary>
    ''' Written by the worker thread and read only in RunWorkerCompleted, which runs after DoWork
    ''' has finished.
    ''' </summary>
    Private Uoms As List(Of TIN_UOMS_VL)

#End Region

#Region "Form"

    ''' <summary>
    ''' SetResources must follow InitializeComponent, because it writes to controls that the
    ''' designer code creates.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext)

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
    End Sub

#End Region

#Region "Threads"

    Public Sub StartWorker1()
        ' RunWorkerAsync throws while a run is in progress, so a second call returns quietly
        ' instead.
        If BackgroundWorker1.IsBusy Then Exit Sub
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object,
                                        ByVal e As System.ComponentModel.DoWorkEventArgs) _
        Handles BackgroundWorker1.DoWork
        Try
            ' Runs on a pool thread, so it must not touch controls. An exception rethrown here
            ' reaches RunWorkerCompleted as e.Error.
            Uoms = ServiceReports.TinUomsGetCList(ctx.Owner.OWN_ID, Nothing)
        Catch
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object,
                                                ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' A failed load leaves Uoms unset, so its error is routed to the message box before
            ' any binding is tried.
            If e.Error IsNot Nothing Then Throw e.Error
            'Load Uoms
            CmbUoms.DataSource = Uoms.ToArray()
            CmbUoms.DisplayMember = "UOM_DESCRIPTION"
            CmbUoms.ValueMember = "UOM_ID"
            ' Selecting the first unit gives SelectedValue a value before any search. An empty
            ' list leaves nothing selected.
            If CmbUoms.Items.Count > 0 Then CmbUoms.SelectedIndex = 0
            FlatLoad = True

        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            ' Search is enabled whether the unit load succeeded or failed.
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
            TxtOrder.Focus()
        End Try

    End Sub

#End Region

#Region "Feedback"

    Private Sub SetResources()
        Using resx As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
            Me.Text = resx.GetString("TinOutboundOrdersBookingNameFrm")
            LblTitle.Text = resx.GetString("TinOutboundOrdersBookingTitleQueryLbl")
            BtnSearch.Text = resx.GetString("AppSearchBtn")


            LblOrder.Text = resx.GetString("TobOutboundOrdersIdLbl")
            LblUom.Text = resx.GetString("TinOutboundOrdersBookingUomLbl")
            LblSku.Text = resx.GetString("TinLpnItemsSkuLbl")
            LblDescription.Text = resx.GetString("TinLpnItemsDescriptionLbl")
            GrpDates.Text = resx.GetString("TinOutboundOrdersBookingOrderGrpDatesLb")
            ChkDates.Text = resx.GetString("TinOutboundOrdersBookingOrderChkDatesLb")
            LblDateCreateBegin.Text = resx.GetString("TinOutboundOrdersBookingOrderCreatedBeginLb")
            LblDateCreateEnd.Text = resx.GetString("TinOutboundOrdersBookingOrderCreatedEndLb")
            LblPathMenu.Text = resx.GetString("TinOutboundOrdersBookingPathMenuLbl")
        End Using

    End Sub

    Private Sub RefreshReport()
        Try
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            ReportViewer1.Visible = True

            ' The name must match the report's manifest resource name exactly, or the viewer
            ' cannot find the report.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.OutboundOrderBookig.rdlc"

            'Add Paramters
            Using resx As ResXResourceSet = New ResXResourceSet(My.Resources.langFile)
                Dim ListParam As New List(Of ReportParameter)

                ListParam.Add(New ReportParameter("TitleLbl", resx.GetString("TinOutboundOrdersBookingNameFrm")))
                ListParam.Add(New ReportParameter("ProcessDateLbl", resx.GetString("DefaultRdclProcessDateLbl")))
                ListParam.Add(New ReportParameter("ProcessTimeLbl", resx.GetString("DefaultRdclProcessTimeLbl")))
                ListParam.Add(New ReportParameter("DepotNameLbl", resx.GetString("DefaultRdclDepotNameLbl")))
                ListParam.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
                ListParam.Add(New ReportParameter("OwnerNameLbl", resx.GetString("DefaultRdclOwnerNameLbl")))
                ListParam.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))

                ListParam.Add(New ReportParameter("OutboundOrderLbl", resx.GetString("TobOutboundOrdersIdLbl")))
                ListParam.Add(New ReportParameter("SkuLbl", resx.GetString("TinLpnItemsSkuLbl")))
                ListParam.Add(New ReportParameter("DescriptionLbl", resx.GetString("TinLpnItemsDescriptionLbl")))
                ListParam.Add(New ReportParameter("UomLbl", resx.GetString("TinOutboundOrdersBookingUomLbl")))
                ListParam.Add(New ReportParameter("QtyLbl", resx.GetString("TinLpnItemsQtyLbl")))
                ListParam.Add(New ReportParameter("PriceLbl", resx.GetString("TinOutboundOrdersBookingPriceLbl")))
                ListParam.Add(New ReportParameter("OrderDateLbl", resx.GetString("TinOutboundOrdersBookingOrderDateLbl")))
                ListParam.Add(New ReportParameter("PageNumberLbl", resx.GetString("DefaultRdclPageNumberLbl")))
                Dim copyr As String = String.Format(resx.GetString("DefaultRdclCopyrightLbl"), System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant()))
                ListParam.Add(New ReportParameter("CopyrightLbl", copyr))
                ReportViewer1.LocalReport.SetParameters(ListParam.ToArray)
            End Using

            ' A blank order box gives a key of 0. Non-numeric text makes CLng throw, and the catch
            ' below reports it.
            Dim KeyOrder As Long = 0
            If TxtOrder.Text.Trim <> "" Then
                KeyOrder = CLng(TxtOrder.Text)
            End If

            Dim KeyUom As Long = 0
            ' A selected value of "0" leaves KeyUom at 0, like a blank order number.
            If CmbUoms.SelectedValue <> "0" Then
                KeyUom = CLng(CmbUoms.SelectedValue)
            End If

            Dim FiltroFechas As Boolean = ChkDates.Checked
            ' The time part of each picker is dropped. The end date is then passed plus one day,
            ' so an end of 10 March becomes midnight 11 March and the whole last day is included.
            Dim dateStartInit As Date = New Date(DtpDateBegin.Value.Year, DtpDateBegin.Value.Month, DtpDateBegin.Value.Day)
            Dim dateEndFin As Date = New Date(DtpDateEnd.Value.Year, DtpDateEnd.Value.Month, DtpDateEnd.Value.Day)

            'LLamar Servicio que devuelve la lista en base a los parametros ingresados
            Dim rpt As List(Of VIN_OUTBOUND_ORDERS_BK_VO1) = ServiceReports.VinOutboundOrderBkVo1GetByFilter(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, KeyOrder, KeyUom, TxtSku.Text, TxtDescription.Text, FiltroFechas, dateStartInit, dateEndFin.AddDays(1))

            ' Clearing first stops repeated searches from piling up data sources. The names
            ' "DataSet1" and "DataSet2" must match the datasets defined in the report.
            ReportViewer1.LocalReport.DataSources.Clear()
            Dim rds As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", rpt)
            ReportViewer1.LocalReport.DataSources.Add(rds)

            ' The owner is wrapped in a one-item list because a report data source takes a
            ' collection.
            Dim InfoOwner As List(Of FensaLia.TMT_OWNERS) = New List(Of FensaLia.TMT_OWNERS)
            InfoOwner.Add(ctx.Owner)
            Dim rdsfoot As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet2", InfoOwner)
            ReportViewer1.LocalReport.DataSources.Add(rdsfoot)

            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()

        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "Buttons"

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        RefreshReport()
    End Sub

#End Region

#Region "Load"

    Private Sub OutboundOrdersBookingForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            StartWorker1()
            ' At load no parameters or data sources have been set yet.
            ReportViewer1.RefreshReport()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#Region "Controls Events"

    Private Sub ChkDates_CheckedChanged(sender As Object, e As EventArgs) Handles ChkDates.CheckedChanged
        ' The pickers can be edited only while the date filter is on. The checkbox state itself is
        ' passed to the service.
        DtpDateBegin.Enabled = ChkDates.Checked
        DtpDateEnd.Enabled = ChkDates.Checked
    End Sub

    ''' <summary>
    ''' One handler serves all three filter boxes, so Enter in any of them runs the search.
    ''' </summary>
    Private Sub TxtOrder_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtDescription.KeyUp, TxtSku.KeyUp, TxtOrder.KeyUp
        If e.KeyCode = Keys.Enter Then
            RefreshReport()
        End If
    End Sub

    Private Sub TxtOrder_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOrder.KeyPress
        ' When the helper returns True, the keystroke is marked handled and does not reach the
        ' box.
        e.Handled = Util.TxtOnlyNumber(e.KeyChar, Nothing)
    End Sub

#End Region

End Class
