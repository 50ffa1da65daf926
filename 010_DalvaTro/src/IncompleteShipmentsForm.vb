' Builds and shows a local RDLC report of incomplete shipments for the owner and depot held in the
' security context passed to the constructor. The constructor maximizes the form and fills the
' captions from a localized resource set. Loading the form starts a background worker, and its
' completion handler re-enables the search button and focuses the order number box. Clicking
' Search, or pressing Enter in any of the four filter boxes, calls RefreshReport. RefreshReport
' sets the report parameters, queries the reports service with the filters and a date range, and
' binds the rows plus the current owner as the report's data sources.
Imports System.Globalization
Imports System.Resources
Imports Microsoft.Reporting.WinForms
Imports System.ComponentModel

Public Class IncompleteShipmentsForm

    ''' <summary>
    ''' Supplies the owner and depot IDs used as query filters and their names used as report
    ''' parameters; it is assigned once in the constructor.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private ServiceReports As IServiceReports = New ServiceReports
    ''' <summary>
    ''' Set to True only in the worker's completion handler.
    ''' </summary>
    Private FlatLoad As Boolean

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx
        ' Must run after InitializeComponent, because it writes to label and button controls
        ' created there.
        SetResources()
    End Sub

#Region "WORKERS"
    Public Sub StartWorker1()
        ' A busy worker makes the call do nothing, so a repeated start is ignored instead of
        ' RunWorkerAsync throwing InvalidOperationException.
        If BackgroundWorker1.IsBusy Then
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker = New System.ComponentModel.BackgroundWorker

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The worker is created on the UI thread, so this handler runs there and may touch controls
    ''' directly.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            FlatLoad = True
        Catch ex As Exception
            Throw
        Finally
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
            TxtOutboundOrder.Focus()
        End Try
    End Sub
#End Region

    Private Sub SetResources()
        Using _resx = New ResXResourceSet(My.Resources.langFile)
            Me.Text = _resx.GetString("VobIncompleteShipmentsNameFrm")
            LblTitle.Text = _resx.GetString("VobIncompleteShipmentsTitleQueryLbl")

            BtnSearch.Text = _resx.GetString("AppSearchBtn")


            LblOutboundOrder.Text = _resx.GetString("TobOutboundOrdersIdLbl")
            LblOrder.Text = _resx.GetString("TobOutboundOrdersDocumentLbl")
            LblPurchase.Text = _resx.GetString("TobOutboundOrdersPurchaseOrderLbl")
            LblSku.Text = _resx.GetString("TmtItemsSkuLbl")

            GrpDates.Text = _resx.GetString("TobOutboundOrdersGrpDatesLb")
            LblDateCreateBegin.Text = _resx.GetString("TobOutboundOrdersCreatedBeginLb")
            LblDateCreateEnd.Text = _resx.GetString("TobOutboundOrdersCreatedEndLb")

            LblPathMenu.Text = _resx.GetString("VobIncompleteShipmentsPathMenuLbl")
        End Using

    End Sub

    Private Sub RefreshReport()
        Try
            ' Locks the button and shows a wait cursor; the Finally block undoes both whether the
            ' query succeeds or throws.
            BtnSearch.Enabled = False
            Cursor = Cursors.WaitCursor
            ReportViewer1.Visible = True

            ' The name is the assembly's root namespace plus the .rdlc file name and must match
            ' the embedded resource exactly.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.IncompleteShipments.rdlc"

            Using _resx = New ResXResourceSet(My.Resources.langFile)

                ' Each name here must match a parameter declared in the report definition.
                Dim _Parameters As New List(Of ReportParameter)
                _Parameters.Add(New ReportParameter("TitleLbl", _resx.GetString("VobIncompleteShipmentsNameFrm")))
                _Parameters.Add(New ReportParameter("ProcessDateLbl", _resx.GetString("DefaultRdclProcessDateLbl")))
                _Parameters.Add(New ReportParameter("ProcessTimeLbl", _resx.GetString("DefaultRdclProcessTimeLbl")))
                _Parameters.Add(New ReportParameter("DepotNameLbl", _resx.GetString("DefaultRdclDepotNameLbl")))
                _Parameters.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
                _Parameters.Add(New ReportParameter("OwnerNameLbl", _resx.GetString("DefaultRdclOwnerNameLbl")))
                _Parameters.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))

                _Parameters.Add(New ReportParameter("OutboundOrderLbl", _resx.GetString("TobOutboundOrdersIdLbl")))
                _Parameters.Add(New ReportParameter("DocumentLbl", _resx.GetString("TobOutboundOrdersDocumentLbl")))
                _Parameters.Add(New ReportParameter("PurchaseLbl", _resx.GetString("TobOutboundOrdersPurchaseOrderLbl")))
                _Parameters.Add(New ReportParameter("DescriptionLbl", _resx.GetString("TmtItemsDescriptionLbl")))
                _Parameters.Add(New ReportParameter("DateLbl", _resx.GetString("TobOutboundOrdersDatesLb")))
                _Parameters.Add(New ReportParameter("QtyLbl", _resx.GetString("TobOutboundOrderLinesQtyLbl")))
                _Parameters.Add(New ReportParameter("QtyDeliveryLbl", _resx.GetString("VobIncompleteShimpmentsLbl")))

                _Parameters.Add(New ReportParameter("PageNumberLbl", _resx.GetString("DefaultRdclPageNumberLbl")))

                Dim _copy As String = String.Format(_resx.GetString("DefaultRdclCopyrightLbl"), CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant()))
                _Parameters.Add(New ReportParameter("CopyrightLbl", _copy))

                ReportViewer1.LocalReport.SetParameters(_Parameters.ToArray)

            End Using

            'carga el listado con Search Creteria
            Dim _id As Long = 0
            ' An empty box leaves the id at 0. Non-numeric text or a number too large for Long
            ' makes CType throw, and the Catch below reports it.
            If TxtOutboundOrder.Text.Trim <> "" Then
                _id = CType(TxtOutboundOrder.Text, Long)
            End If
            ' Rebuilds both picker values with only year, month and day, so any time of day is
            ' dropped and the range starts at midnight.
            Dim _DateBegin As DateTime = New DateTime(DtpDateBegin.Value.Year, DtpDateBegin.Value.Month, DtpDateBegin.Value.Day)
            Dim _DateEnd As DateTime = New DateTime(DtpDateEnd.Value.Year, DtpDateEnd.Value.Month, DtpDateEnd.Value.Day)

            ' The end is passed as the day after the chosen end date. For example, an end date of
            ' day 5 is sent as day 6 at midnight, so rows from the whole of day 5 can fall inside
            ' the range.
            Dim _VobIncompleteShipmentsVo1 As List(Of VOB_INCOMPLETE_SHIPMENTS_VO1) = ServiceReports.VobIncompleteShipmentsVo1GetByFilter(ctx.Owner.OWN_ID,
                                                                                                                                           ctx.Depot.DPT_ID,
                                                                                                                                            _id,
                                                                                                                                           TxtOrder.Text,
                                                                                                                                           TxtPurchase.Text,
                                                                                                                                           TxtSku.Text,
                                                                                                                                           _DateBegin,
                                                                                                                                           _DateEnd.AddDays(1))

            ' Clearing first stops repeated searches from piling up sources that have the same
            ' DataSet names.
            ReportViewer1.LocalReport.DataSources.Clear()

            Dim _DataReport As ReportDataSource = New ReportDataSource("DataSet1", _VobIncompleteShipmentsVo1)
            ReportViewer1.LocalReport.DataSources.Add(_DataReport)

            'creando un DataSet con los datos de la tabla Owners del usuario logeado (Report Footer)
            Dim _listOwners As List(Of FensaLia.TMT_OWNERS) = New List(Of FensaLia.TMT_OWNERS)
            ' A one-element list with the logged-in owner, bound as DataSet2 for the report
            ' footer.
            _listOwners.Add(ctx.Owner)
            Dim _reportOwner As ReportDataSource = New ReportDataSource("DataSet2", _listOwners)
            ReportViewer1.LocalReport.DataSources.Add(_reportOwner)

            ReportViewer1.LocalReport.Refresh()
            ' Both refresh calls are needed to re-render the viewer with the new parameters and
            ' data.
            ReportViewer1.RefreshReport()

        Catch ex As Exception
            ' Any failure in building parameters, parsing the id or querying is shown to the user
            ' instead of propagating.
            MessageBox.Show("Error, " & ex.Message, "Error",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error,
                MessageBoxDefaultButton.Button1)
        Finally
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        RefreshReport()
    End Sub

    Private Sub IncompleteShipmentsForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The search button is re-enabled only in the worker's completion handler.
            StartWorker1()
            ' Runs before any data source has been bound; data appears only after a search.
            Me.ReportViewer1.RefreshReport()

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub TxtOutboundOrder_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtOutboundOrder.KeyPress
        ' Setting Handled to True suppresses the keystroke; Util.TxtOnlyNumber's result decides
        ' whether that happens.
        e.Handled = Util.TxtOnlyNumber(e.KeyChar, Nothing)
    End Sub

    ''' <summary>
    ''' A single handler serves all four filter boxes, so Enter in any of them runs the same search
    ''' as the button.
    ''' </summary>
    Private Sub TxtOutboundOrder_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtOutboundOrder.KeyUp, TxtOrder.KeyUp, TxtPurchase.KeyUp, TxtSku.KeyUp
        If e.KeyCode = Keys.Enter Then
            RefreshReport()
        End If
    End Sub

End Class
