' Shows a delivery-order report for the current owner and depot, filtered by order id, order,
' purchase order, packing slip, carrier and an optional date range. On load a background worker
' fetches the owner's carriers, and its completion handler binds them to the carrier combo.
' Searches run on the UI thread in RefreshReport and start from the search button or from Enter in
' any of the four text boxes. Captions and report labels all come from the same language resource
' set. The security context given to the constructor supplies the owner and depot for both
' queries.
Imports System.ComponentModel
Imports System.Globalization
Imports Microsoft.Reporting.WinForms

Public Class DeliveryOrderForm
#Region "Variables"
    ''' <summary>
    ''' Set once in the constructor and read by both the carrier load and the report query for owner
    ''' and depot ids and names.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private ServiceReports As IServiceReports = New ServiceReports
    Dim WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Written only in DoWork and read in RunWorkerCompleted; BackgroundWorker raises the completed
    ''' event after DoWork returns, so the two never overlap. After a failed load it holds an empty
    ''' list, not Nothing.
    ''' </summary>
    Private Carriers As List(Of TMT_CARRIERS_VL)
#End Region

#Region "Constructor"
    ''' <summary>
    ''' The context must be stored before the form loads, because the Load handler starts the
    ''' carrier query that reads ctx.Owner.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        WindowState = FormWindowState.Maximized
        ctx = _ctx
        SetResources()
    End Sub
#End Region

#Region "Event Handlers"
    ''' <summary>
    ''' Set resource language
    ''' </summary>
    Private Sub SetResources()
        ' A key missing from the resource set makes GetString return Nothing, which leaves that
        ' caption empty instead of throwing.
        Using resx As New Resources.ResXResourceSet(My.Resources.langFile)
            Text = resx.GetString("InventoryDeliveryOrderForm")
            LblTitle.Text = resx.GetString("AppTitlePackingQueryLbl")
            BtnSearch.Text = resx.GetString("AppSearchBtn")
            LblOrderId.Text = resx.GetString("InventoryOrderIdLbl")
            LblOrder.Text = resx.GetString("InventoryOrderLbl")
            LblPurchaseOrder.Text = resx.GetString("InventoryPurchaseOrderLbl")
            LblPackingSlip.Text = resx.GetString("PackingPacksinSlipLbl")
            LblCarrier.Text = resx.GetString("TmtCarrierNameLbl")
            GrpDates.Text = resx.GetString("InventoryGrpDateInterfaceLb")
            ChkDatesInterface.Text = resx.GetString("InventoryChkDatesLb")
            LblDateCreateBegin.Text = resx.GetString("InventoryCreatedBeginLb")
            LblDateCreateEnd.Text = resx.GetString("InventoryCreatedEndLb")
            LblReportSimple.Text = resx.GetString("ReportSimpleLb")
            ChkReportSimple.Text = resx.GetString("ReportSimpleYesLb")
            LblPathMenu.Text = resx.GetString("InventoryDeliveryOrderFormPathMenuLbl")
        End Using
    End Sub
#End Region

#Region "Background Workers"
    Sub StartWorker1()
        ' RunWorkerAsync throws InvalidOperationException while the worker is still running, so a
        ' second call during a load is ignored.
        If BackgroundWorker1.IsBusy Then
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        '-- Code for Do work in a Background Thread
        Try
            ' Runs on the worker thread and touches no control; on error Carriers is left empty
            ' and the error is passed on to RunWorkerCompleted.
            Carriers = ServiceReports.TmtCarriersGetCList(ctx.Owner.OWN_ID)
        Catch
            Carriers = New List(Of TMT_CARRIERS_VL)
            Throw
        End Try

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' cargar combo de Sources
        Try
            ' If the load failed, the error is shown and the combo is bound to the empty list;
            ' focus still moves in Finally.
            If e.Error IsNot Nothing Then
                MessageBox.Show("Error, " & e.Error.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            End If
            ' The combo is bound to an array copy, so later changes to the Carriers list do not
            ' reach the combo.
            CmbCarrier.DataSource = Carriers.ToArray
            CmbCarrier.DisplayMember = "CRR_NAME"
            CmbCarrier.ValueMember = "CRR_ID"
            ' The first carrier is selected only when the list has one.
            If CmbCarrier.Items.Count > 0 Then
                CmbCarrier.SelectedIndex = 0
            End If
        Catch ex As Exception
            Throw
        Finally
            TxtOrderId.Focus()
        End Try

    End Sub
#End Region
#Region "Methods"

    ''' <summary>
    ''' Runs synchronously on the UI thread; the button stays disabled and the cursor shows waiting
    ''' until the Finally block, whether the query succeeds or fails.
    ''' </summary>
    Private Sub RefreshReport()
        Try
            BtnSearch.Enabled = False
            Cursor = Cursors.WaitCursor

            ReportViewer1.Visible = True
            ' The report definition must be chosen before SetParameters, because LocalReport
            ' checks parameter names against the loaded definition and rejects unknown ones.
            If ChkReportSimple.Checked Then
                ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.DeliveryOrdersSimple.rdlc"
            Else
                ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.DeliveryOrders.rdlc"
            End If
            ' Empty text boxes leave the id at 0. Text that CLng cannot convert, such as letters
            ' typed into the packing slip box, throws and lands in the Catch below as a message
            ' box.
            Dim OrderId As Long = 0

            If Not TxtOrderId.Text = "" Then
                OrderId = CLng(TxtOrderId.Text)
            End If
            Dim PackingSlipId As Long = 0
            If Not TxtPackingSlip.Text = "" Then
                PackingSlipId = CLng(TxtPackingSlip.Text)
            End If

            Dim CarrierId As Long = 0
            ' With no selection, SelectedValue is Nothing, which compares equal to 0 here, so
            ' CarrierId also stays 0 until carriers are loaded and one is selected.
            If CmbCarrier.SelectedValue <> 0 Then
                CarrierId = CLng(CmbCarrier.SelectedValue)
            End If
            Dim DatesInterface As Boolean = ChkDatesInterface.Checked
            ' Only the date part is kept, so a picker value of 14:35 on a day becomes midnight of
            ' that day. Both dates are passed to the query whether or not the date box is checked.
            Dim DateBegin As Date = New Date(DtpDateBegin.Value.Year, DtpDateBegin.Value.Month, DtpDateBegin.Value.Day)
            Dim DateFin As Date = New Date(DtpDateEnd.Value.Year, DtpDateEnd.Value.Month, DtpDateEnd.Value.Day)

            Using resx As New Resources.ResXResourceSet(My.Resources.langFile)
                Dim parameters As New List(Of ReportParameter)()
                parameters.Add(New ReportParameter("TitleLbl", resx.GetString("InventoryDeliveryOrderForm")))
                parameters.Add(New ReportParameter("ProcessDateLbl", resx.GetString("DefaultRdclProcessDateLbl")))
                parameters.Add(New ReportParameter("ProcessTimeLbl", resx.GetString("DefaultRdclProcessTimeLbl")))
                parameters.Add(New ReportParameter("DepotNameLbl", resx.GetString("DefaultRdclDepotNameLbl")))
                parameters.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
                parameters.Add(New ReportParameter("OwnerNameLbl", resx.GetString("DefaultRdclOwnerNameLbl")))
                parameters.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))
                parameters.Add(New ReportParameter("DateLbl", resx.GetString("DeliveryOrderDeliveryDateLbl")))
                parameters.Add(New ReportParameter("RowNumberLbl", resx.GetString("DeliveryOrderRowNumberLbl")))
                parameters.Add(New ReportParameter("PackingSlipIdLbl", resx.GetString("DeliveryOrderPackingSlipIdLbl")))
                parameters.Add(New ReportParameter("OrderIdLbl", resx.GetString("DeliveryOrderOrderIdLbl")))
                parameters.Add(New ReportParameter("OrderLbl", resx.GetString("DeliveryOrdeOrderLbl")))
                parameters.Add(New ReportParameter("PurchaseOrderLbl", resx.GetString("DeliveryOrderPurchaseOrderLbl")))
                parameters.Add(New ReportParameter("WayIdLbl", resx.GetString("DeliveryOrderWayIdLbl")))
                parameters.Add(New ReportParameter("CityLbl", resx.GetString("DeliveryOrderCityLbl")))
                parameters.Add(New ReportParameter("QtyDeliveryLbl", resx.GetString("DeliveryOrderQtyDeliveryLbl")))
                parameters.Add(New ReportParameter("WeightLbl", resx.GetString("DeliveryOrderWeightLbl")))
                parameters.Add(New ReportParameter("PriceTaxesLbl", resx.GetString("DeliveryOrderPriceTaxesLbl")))
                parameters.Add(New ReportParameter("TotalLbl", resx.GetString("DeliveryOrderTotalLbl")))
                parameters.Add(New ReportParameter("WalQtyLbl", resx.GetString("DeliveryOrderWalQtyLbl")))
                parameters.Add(New ReportParameter("PageNumberLbl", resx.GetString("DefaultRdclPageNumberLbl")))

                ' The owner name is lowercased and then title-cased before it fills the format
                ' string, so "NORTH DEPOT" becomes "North Depot".
                Dim copyright As String = String.Format(resx.GetString("DefaultRdclCopyrightLbl"), CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant))
                parameters.Add(New ReportParameter("CopyrightLbl", copyright))

                ReportViewer1.LocalReport.SetParameters(parameters.ToArray)
            End Using


            ' Clearing first keeps repeated searches from stacking extra DataSet1 and DataSet2
            ' sources on the same report.
            ReportViewer1.LocalReport.DataSources.Clear()

            Dim objects = ServiceReports.VobDeliveryOrdersVo1GetCList(ctx.Owner.OWN_ID,
                                                     ctx.Depot.DPT_ID,
                                                     OrderId,
                                                     TxtOrder.Text,
                                                     TxtPurchaseOrder.Text,
                                                     PackingSlipId,
                                                     CarrierId,
                                                     ChkDatesInterface.Checked,
                                                     DateBegin,
                                                     DateFin)

            ' The names DataSet1 and DataSet2 must match the dataset names in both report
            ' definitions, or rendering fails.
            Dim CrystalReportDataSource = New ReportDataSource("DataSet1", objects)
            ReportViewer1.LocalReport.DataSources.Add(CrystalReportDataSource)

            ' The owner is wrapped in a one-item list because a report data source needs a
            ' collection.
            Dim lstOwners As New List(Of FensaLia.TMT_OWNERS) From {
                ctx.Owner
            }
            Dim ReportDataSourceOwner = New ReportDataSource("DataSet2", lstOwners)
            ReportViewer1.LocalReport.DataSources.Add(ReportDataSourceOwner)

            ' LocalReport.Refresh reloads the data and RefreshReport redraws the viewer, so both
            ' parameter and data changes show up.
            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region
#Region "Event Handlers"
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        RefreshReport()
    End Sub

    ''' <summary>
    ''' Starts the carrier load without waiting for it; the combo fills later in RunWorkerCompleted,
    ''' which also moves focus back to the order id box.
    ''' </summary>
    Private Sub PackingForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ReportViewer1.RefreshReport()
            StartWorker1()
            TxtOrderId.Focus()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub TxtOrderId_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOrderId.KeyPress
        ' Setting Handled to the helper's result drops the keystroke whenever it returns True;
        ' only the order id box gets this filter.
        e.Handled = Util.TxtOnlyNumber(e.KeyChar, Nothing)
    End Sub

    ''' <summary>
    ''' One handler serves all four text boxes, so Enter in any of them runs the same search as the
    ''' button.
    ''' </summary>
    Private Sub TxtOrder_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtOrderId.KeyUp, TxtOrder.KeyUp, TxtPackingSlip.KeyUp, TxtPurchaseOrder.KeyUp
        If e.KeyCode = Keys.Enter Then
            RefreshReport()
        End If
    End Sub

    Private Sub ChkDatesInterface_CheckedChanged(sender As Object, e As EventArgs) Handles ChkDatesInterface.CheckedChanged
        ' The pickers follow the check box, but RefreshReport still reads their values and passes
        ' the check box state to the query as a separate flag.
        DtpDateBegin.Enabled = ChkDatesInterface.Checked
        DtpDateEnd.Enabled = ChkDatesInterface.Checked
    End Sub
#End Region
End Class
