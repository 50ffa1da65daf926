' Shows an outbound packing slip report in a maximized ReportViewer, either for one slip or for a
' set of slip ids. The constructor stores the security context, the mode flag and the slip data,
' and Load and every viewer refresh both go through RefreshReport, which picks
' ReportManyPackingSlipLines or ReportPackingSlipLines from that flag. Each of those asks the
' outbound service for a layout name for the current owner and depot, falls back to the default
' embedded layout, and fills localized label parameters from the language resource set. It then
' binds three data sources (the lines, the header slip and the owner) and refreshes the viewer.
Imports TorreVo.CCLUtilidades
Imports FensaLia
Imports System.ComponentModel
Imports Microsoft.Reporting.WinForms
Imports System.Globalization
Imports System.Resources

Public Class PrintPackingSlipOutboundForm
    ''' <summary>
    ''' Supplies the owner and depot ids used for the layout lookup, the depot and owner names shown
    ''' in the header, and the owner row bound as DataSet3.
    ''' </summary>
    Private ctx As SecurityContext
    ''' <summary>
    ''' Each form instance creates its own service object; both report paths use it for the layout
    ''' lookup and for loading the lines.
    ''' </summary>
    Dim ServiceOutbound As IServiceOutbound = New ServiceOutbound()
    ''' <summary>
    ''' Bound as the single row of DataSet2 in both modes; in single-slip mode its TPS_ID also
    ''' selects the lines, so it must be set there.
    ''' </summary>
    Dim PackingSlip As VOB_OUTBOUND_PACKINGSLIP_VO1
    ''' <summary>
    ''' Read only in the many-slip path, where it selects the lines bound to DataSet1.
    ''' </summary>
    Dim tpsIds As List(Of Long)
    ''' <summary>
    ''' Chooses the report path in RefreshReport: True prints the lines of every id in tpsIds, False
    ''' prints the lines of PackingSlip.
    ''' </summary>
    Dim ManyPackingSlip As Boolean
    ''' <summary>
    ''' Passed as the document type for the layout lookup, and compared against a fixed code, but
    ''' only in the many-slip path.
    ''' </summary>
    Dim typeReport As String

    ''' <summary>
    ''' InitializeComponent has to run first because SetResources writes to LblTitle and
    ''' LblPathMenu, which do not exist until the designer code creates them.
    ''' </summary>
    Sub New(ByRef _ctx As SecurityContext, ManyPackingSlip As Boolean, Optional PackingSlip As VOB_OUTBOUND_PACKINGSLIP_VO1 = Nothing, Optional tpsIds As List(Of Long) = Nothing, Optional typeReport As String = Nothing)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        WindowState = FormWindowState.Maximized

        ctx = _ctx
        Me.PackingSlip = PackingSlip
        Me.tpsIds = tpsIds
        Me.ManyPackingSlip = ManyPackingSlip
        Me.typeReport = typeReport

        ' Add any initialization after the InitializeComponent() call.
        SetResources()
    End Sub

    ''' <summary>
    ''' Exceptions thrown while building the report do not reach this handler, because RefreshReport
    ''' catches them and passes them to ShowError.
    ''' </summary>
    Private Sub PrintPackingSlipOutboundForm_Load(sender As System.Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The viewer is refreshed once before any layout is assigned; RefreshReport then sets
            ' the layout, parameters and data sources and refreshes it again to render the slip.
            ReportViewer1.RefreshReport()
            RefreshReport()
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Reads the window caption and the two header labels from the language resource set, which is
    ''' disposed when the Using block ends. GetString returns Nothing for a missing key, so a
    ''' missing key leaves that label empty rather than failing.
    ''' </summary>
    Private Sub SetResources()
        Using resx As New ResXResourceSet(My.Resources.langFile)
            Me.Text = resx.GetString("PrintPackingSlipOutboundFrmLbl")
            LblTitle.Text = resx.GetString("PrintPackingSlipOutboundTitleQueryLbl")
            LblPathMenu.Text = resx.GetString("PrintPackingSlipOutboundPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Rebuilds the layout, parameters and data sources on every viewer refresh, so the report
    ''' always shows freshly loaded lines.
    ''' </summary>
    Private Sub ReportViewer1_ReportRefresh(ByVal sender As Object, ByVal e As CancelEventArgs) Handles ReportViewer1.ReportRefresh
        RefreshReport()
    End Sub

    ''' <summary>
    ''' Any failure in either path is caught here and handed to ShowError, so a bad layout or a
    ''' failing service call does not close the form. This includes a parameter name the chosen
    ''' layout does not declare, or a missing slip.
    ''' </summary>
    Private Sub RefreshReport()
        Try
            ReportViewer1.Visible = True
            ' Making the viewer visible before dispatching means it is already shown if the build
            ' fails partway.
            If ManyPackingSlip Then ReportManyPackingSlipLines() Else ReportPackingSlipLines()

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the lines of several slips in one report. The layout is looked up with the caller's
    ''' typeReport instead of the fixed document code used for a single slip.
    ''' </summary>
    Private Sub ReportManyPackingSlipLines()

        ' The service returns a layout file name for this owner, depot and document type, or
        ' Nothing when none is configured. For example, "Custom.rdlc" becomes the embedded
        ' resource "ElvoVan.Custom.rdlc", and Nothing selects "ElvoVan.PackingSlip.rdlc".
        Dim rdlc As String = ServiceOutbound.TmtDocumentFilGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, typeReport)
        If rdlc Is Nothing Then
            ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan.PackingSlip.rdlc"
        Else
            ' The layout name is prefixed with the ElvoVan namespace to form the embedded
            ' resource name. A custom layout must therefore be built into this assembly under that
            ' namespace, or the viewer cannot find it.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan." + rdlc
        End If

        ' All label strings are read inside this block because the resource set is disposed at End
        ' Using.
        Using resx As New ResXResourceSet(My.Resources.langFile)
            Dim reportParameters As New List(Of ReportParameter)

            ' Each ReportParameter name must be declared by the selected layout, since
            ' LocalReport.SetParameters throws for an undeclared name. That is why some parameters
            ' below are added only for certain layouts.
            reportParameters.Add(New ReportParameter("ProcessDateLbl", resx.GetString("DefaultRdclProcessDateLbl")))
            reportParameters.Add(New ReportParameter("ProcessTimeLbl", resx.GetString("DefaultRdclProcessTimeLbl")))
            reportParameters.Add(New ReportParameter("DepotNameLbl", resx.GetString("PackingSlipRdclDepotNameLbl")))
            reportParameters.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
            reportParameters.Add(New ReportParameter("OwnerNameLbl", resx.GetString("PackingSlipRdclOwnerNameLbl")))
            reportParameters.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))
            reportParameters.Add(New ReportParameter("StoreCodeLbl", resx.GetString("PackingSlipRdclStoreCodeLbl")))
            reportParameters.Add(New ReportParameter("StoreNameLbl", resx.GetString("PackingSlipRdclStoreNameLbl")))
            reportParameters.Add(New ReportParameter("StoreAddressLbl", resx.GetString("PackingSlipRdclStoreAddressLbl")))
            reportParameters.Add(New ReportParameter("StoreCityLbl", resx.GetString("PackingSlipRdclStoreCityLbl")))
            reportParameters.Add(New ReportParameter("CustomerUidLbl", resx.GetString("PackingSlipRdclCustomerUidLbl")))
            reportParameters.Add(New ReportParameter("CasesNumberLbl", resx.GetString("PackingSlipRdclCasesNumberLbl")))
            reportParameters.Add(New ReportParameter("WeightLbl", resx.GetString("AppTrackingNumberLbl")))
            reportParameters.Add(New ReportParameter("OrderIdLbl", resx.GetString("PackingSlipRdclOrderIdLbl")))
            reportParameters.Add(New ReportParameter("PurchaseOrderLbl", resx.GetString("PackingSlipRdclPurchaseOrderLbl")))
            reportParameters.Add(New ReportParameter("OrderTypeLbl", resx.GetString("PackingSlipRdclOrderTypeLbl")))
            reportParameters.Add(New ReportParameter("IssuerLbl", resx.GetString("PackingSlipRdclIssuerLbl")))
            reportParameters.Add(New ReportParameter("ReceiverLbl", resx.GetString("PackingSlipRdclReceiverLbl")))
            reportParameters.Add(New ReportParameter("PlateLbl", resx.GetString("PackingSlipRdclPlateLbl")))
            reportParameters.Add(New ReportParameter("TruckerLbl", resx.GetString("PackingSlipRdclTruckerLbl")))
            reportParameters.Add(New ReportParameter("PackingSlipDateLbl", resx.GetString("PackingSlipRdclPackingSlipDateLbl")))
            reportParameters.Add(New ReportParameter("PlatformLbl", resx.GetString("PackingSlipRdclPlatformLbl")))
            reportParameters.Add(New ReportParameter("CheckInLbl", resx.GetString("PackingSlipRdclCheckInLbl")))
            reportParameters.Add(New ReportParameter("CheckOutLbl", resx.GetString("PackingSlipRdclCheckOutLbl")))
            reportParameters.Add(New ReportParameter("NotesLbl", resx.GetString("PackingSlipRdclNotesLbl")))
            reportParameters.Add(New ReportParameter("LeaderLbl", resx.GetString("PackingSlipLeaderLbl")))
            reportParameters.Add(New ReportParameter("PackingSlipIdLbl", resx.GetString("PackingSlipRdclPackingSlipIdLbl")))
            reportParameters.Add(New ReportParameter("ItemSkuLbl", resx.GetString("PackingSlipRdclItemSkuLbl")))
            reportParameters.Add(New ReportParameter("ItemSku2Lbl", resx.GetString("PackingSlipRdclPackingSlipSku2Lbl")))
            reportParameters.Add(New ReportParameter("ItemDescriptionLbl", resx.GetString("PackingSlipRdclItemDescriptionLbl")))
            If (typeReport = "opsl_pos") Then
                reportParameters.Add(New ReportParameter("PslQtyPrLbl", resx.GetString("AppUnitsLbl")))
            Else
                reportParameters.Add(New ReportParameter("PslQtyPrLbl", resx.GetString("AppUnitsLbl")))

            End If
            reportParameters.Add(New ReportParameter("PslUomPrLbl", resx.GetString("PackingSlipRdclPslUomPrLbl")))
            reportParameters.Add(New ReportParameter("PslQtyScLbl", resx.GetString("AppBoxesLbl")))
            reportParameters.Add(New ReportParameter("PslUomScLbl", resx.GetString("PackingSlipRdclPslUomScLbl")))
            reportParameters.Add(New ReportParameter("TotalGroupLbl", resx.GetString("DefaultRdclTotalGroupLbl")))
            reportParameters.Add(New ReportParameter("LotLbl", resx.GetString("AppLotLbl")))
            reportParameters.Add(New ReportParameter("SerialLbl", resx.GetString("AppSerialLbl")))
            reportParameters.Add(New ReportParameter("QstCodeLbl", resx.GetString("AppStateLbl")))
            reportParameters.Add(New ReportParameter("Weight2Lbl", resx.GetString("AppWeightLbl")))
            ' A configured layout gets four extra labels, including PriceTaxLbl. The default
            ' layout gets only PriceTaxLbl, so both receive that parameter.
            If Not rdlc Is Nothing Then
                reportParameters.Add(New ReportParameter("TypeMaterialLbl", resx.GetString("AppTypeMaterialLbl")))
                reportParameters.Add(New ReportParameter("LegalClienteLbl", resx.GetString("AppLegalClientLbl")))
                reportParameters.Add(New ReportParameter("PriceTaxLbl", resx.GetString("AppPriceLbl")))
                reportParameters.Add(New ReportParameter("PhoneLbl", resx.GetString("AppPhoneLbl")))
            Else
                reportParameters.Add(New ReportParameter("PriceTaxLbl", resx.GetString("AppPriceLbl")))
            End If
            ' When no layout is configured, rdlc is Nothing, which VB's string equality treats as
            ' an empty string. The test is then simply False rather than throwing, and the two
            ' date labels are added only for this one named layout.
            If rdlc = "PackingSlipFenrevan.rdlc" Then
                reportParameters.Add(New ReportParameter("PslExpiryDate", resx.GetString("PslExpiryDate")))
                reportParameters.Add(New ReportParameter("PslCreatedDate", resx.GetString("PslCreatedDate")))

            End If
            reportParameters.Add(New ReportParameter("Note1Lbl", resx.GetString("PackingSlipRdclPackingSlipNote1Lbl")))
            reportParameters.Add(New ReportParameter("SignatureReceivedLbl", resx.GetString("PackingSlipRdclPackingSlipReceivedLbl")))
            reportParameters.Add(New ReportParameter("SignatureDispatcherLbl", resx.GetString("PackingSlipRdclPackingSlipDispatcherLbl")))
            reportParameters.Add(New ReportParameter("PageNumberLbl", resx.GetString("DefaultRdclPageNumberLbl")))

            Dim copyright As String = String.Format(resx.GetString("DefaultRdclCopyrightLbl"), CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant()))
            reportParameters.Add(New ReportParameter("CopyrightLbl", copyright))

            ' Parameters are set only after ReportEmbeddedResource is assigned, because they are
            ' checked against that layout's declared parameters.
            ReportViewer1.LocalReport.SetParameters(reportParameters.ToArray)
        End Using

        ' The lines for every id in tpsIds are fetched in one service call and bound as the
        ' report's detail rows.
        Dim lines As List(Of VOB_OUT_PACKINGSLIP_FULL_VO1_VOD) = ServiceOutbound.VobOutPackingSlipFullVo1GetCList(tpsIds)

        ' Clearing is needed because this method runs again on each viewer refresh; without it,
        ' the data sources added by earlier runs would stay in the collection.
        ReportViewer1.LocalReport.DataSources.Clear()

        ' The names DataSet1, DataSet2 and DataSet3 must match the dataset names in the layout, or
        ' that data is not bound.
        Dim RDS As New ReportDataSource("DataSet1", lines)
        ReportViewer1.LocalReport.DataSources.Add(RDS)

        ' A ReportDataSource takes a collection, so the single header slip is wrapped in a
        ' one-element list. In this path it is still the one PackingSlip given to the constructor,
        ' whatever ids are printed.
        Dim packingSlips As New List(Of VOB_OUTBOUND_PACKINGSLIP_VO1)
        packingSlips.Add(PackingSlip)

        Dim RDS2 As New ReportDataSource("DataSet2", packingSlips)
        ReportViewer1.LocalReport.DataSources.Add(RDS2)

        ' The current owner is bound as a one-row dataset so the layout can read owner fields
        ' directly.
        Dim owners As New List(Of TMT_OWNERS)
        owners.Add(ctx.Owner)


        Dim RDS3 As New ReportDataSource("DataSet3", owners)
        ReportViewer1.LocalReport.DataSources.Add(RDS3)

        ' The local report is reprocessed and the viewer re-rendered only after all three data
        ' sources are attached, so the output reflects the data just loaded.
        ReportViewer1.LocalReport.Refresh()

        ReportViewer1.RefreshReport()
    End Sub

    ''' <summary>
    ''' Prints the lines of the one slip given to the constructor, using the fixed document code for
    ''' the layout lookup. PackingSlip must not be Nothing here, since its TPS_ID selects the lines.
    ''' </summary>
    Private Sub ReportPackingSlipLines()
        ' The fallback and resource naming work as in the many-slip path: Nothing gives the
        ' default layout, and any other name is prefixed with the namespace.
        Dim rdlc As String = ServiceOutbound.TmtDocumentFilGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, "opsl")
        If rdlc Is Nothing Then
            ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan.PackingSlip.rdlc"
        Else
            ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan." + rdlc
        End If

        Using resx As New ResXResourceSet(My.Resources.langFile)
            Dim reportParameters As New List(Of ReportParameter)

            ' The label set largely matches the many-slip path but is narrower. There is no second
            ' weight label, no date labels and fewer layout-specific labels, because each name
            ' must exist in the layout that is chosen.
            reportParameters.Add(New ReportParameter("ProcessDateLbl", resx.GetString("DefaultRdclProcessDateLbl")))
            reportParameters.Add(New ReportParameter("ProcessTimeLbl", resx.GetString("DefaultRdclProcessTimeLbl")))
            reportParameters.Add(New ReportParameter("DepotNameLbl", resx.GetString("PackingSlipRdclDepotNameLbl")))
            reportParameters.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
            reportParameters.Add(New ReportParameter("OwnerNameLbl", resx.GetString("PackingSlipRdclOwnerNameLbl")))
            reportParameters.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))
            reportParameters.Add(New ReportParameter("StoreCodeLbl", resx.GetString("PackingSlipRdclStoreCodeLbl")))
            reportParameters.Add(New ReportParameter("StoreNameLbl", resx.GetString("PackingSlipRdclStoreNameLbl")))
            reportParameters.Add(New ReportParameter("StoreAddressLbl", resx.GetString("PackingSlipRdclStoreAddressLbl")))
            reportParameters.Add(New ReportParameter("StoreCityLbl", resx.GetString("PackingSlipRdclStoreCityLbl")))
            reportParameters.Add(New ReportParameter("CustomerUidLbl", resx.GetString("PackingSlipRdclCustomerUidLbl")))
            reportParameters.Add(New ReportParameter("CasesNumberLbl", resx.GetString("PackingSlipRdclCasesNumberLbl")))
            reportParameters.Add(New ReportParameter("WeightLbl", resx.GetString("PackingSlipRdclWeightLbl")))

            reportParameters.Add(New ReportParameter("OrderIdLbl", resx.GetString("PackingSlipRdclOrderIdLbl")))
            reportParameters.Add(New ReportParameter("PurchaseOrderLbl", resx.GetString("PackingSlipRdclPurchaseOrderLbl")))
            reportParameters.Add(New ReportParameter("OrderTypeLbl", resx.GetString("PackingSlipRdclOrderTypeLbl")))
            reportParameters.Add(New ReportParameter("IssuerLbl", resx.GetString("PackingSlipRdclIssuerLbl")))
            reportParameters.Add(New ReportParameter("ReceiverLbl", resx.GetString("PackingSlipRdclReceiverLbl")))
            reportParameters.Add(New ReportParameter("PlateLbl", resx.GetString("PackingSlipRdclPlateLbl")))
            reportParameters.Add(New ReportParameter("TruckerLbl", resx.GetString("PackingSlipRdclTruckerLbl")))
            reportParameters.Add(New ReportParameter("PackingSlipDateLbl", resx.GetString("PackingSlipRdclPackingSlipDateLbl")))
            reportParameters.Add(New ReportParameter("PlatformLbl", resx.GetString("PackingSlipRdclPlatformLbl")))
            reportParameters.Add(New ReportParameter("CheckInLbl", resx.GetString("PackingSlipRdclCheckInLbl")))
            reportParameters.Add(New ReportParameter("CheckOutLbl", resx.GetString("PackingSlipRdclCheckOutLbl")))
            reportParameters.Add(New ReportParameter("NotesLbl", resx.GetString("PackingSlipRdclNotesLbl")))
            reportParameters.Add(New ReportParameter("LeaderLbl", resx.GetString("PackingSlipLeaderLbl")))
            reportParameters.Add(New ReportParameter("PackingSlipIdLbl", resx.GetString("PackingSlipRdclPackingSlipIdLbl")))
            reportParameters.Add(New ReportParameter("ItemSkuLbl", resx.GetString("PackingSlipRdclItemSkuLbl")))
            reportParameters.Add(New ReportParameter("ItemSku2Lbl", resx.GetString("PackingSlipRdclPackingSlipSku2Lbl")))
            reportParameters.Add(New ReportParameter("ItemDescriptionLbl", resx.GetString("PackingSlipRdclItemDescriptionLbl")))
            reportParameters.Add(New ReportParameter("PslQtyPrLbl", resx.GetString("AppUnits1Lbl")))
            reportParameters.Add(New ReportParameter("PslUomPrLbl", resx.GetString("PackingSlipRdclPslUomPrLbl")))
            reportParameters.Add(New ReportParameter("PslQtyScLbl", resx.GetString("AppBoxesLbl")))
            reportParameters.Add(New ReportParameter("PslUomScLbl", resx.GetString("PackingSlipRdclPslUomScLbl")))
            reportParameters.Add(New ReportParameter("TotalGroupLbl", resx.GetString("DefaultRdclTotalGroupLbl")))
            reportParameters.Add(New ReportParameter("LotLbl", resx.GetString("AppLotLbl")))
            reportParameters.Add(New ReportParameter("SerialLbl", resx.GetString("AppSerialLbl")))
            reportParameters.Add(New ReportParameter("QstCodeLbl", resx.GetString("AppStateLbl")))
            ' A configured layout receives only TypeMaterialLbl here, and the default layout only
            ' PriceTaxLbl, so neither gets the other's parameter.
            If Not rdlc Is Nothing Then
                reportParameters.Add(New ReportParameter("TypeMaterialLbl", resx.GetString("AppTypeMaterialLbl")))
            Else
                reportParameters.Add(New ReportParameter("PriceTaxLbl", resx.GetString("AppPriceLbl")))
            End If
            reportParameters.Add(New ReportParameter("Note1Lbl", resx.GetString("PackingSlipRdclPackingSlipNote1Lbl")))
            reportParameters.Add(New ReportParameter("SignatureReceivedLbl", resx.GetString("PackingSlipRdclPackingSlipReceivedLbl")))
            reportParameters.Add(New ReportParameter("SignatureDispatcherLbl", resx.GetString("PackingSlipRdclPackingSlipDispatcherLbl")))
            reportParameters.Add(New ReportParameter("PageNumberLbl", resx.GetString("DefaultRdclPageNumberLbl")))

            ' The owner name is title-cased as in the many-slip path, so an all-uppercase name is
            ' converted too.
            Dim copyright As String = String.Format(resx.GetString("DefaultRdclCopyrightLbl"), CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant()))
            reportParameters.Add(New ReportParameter("CopyrightLbl", copyright))

            ReportViewer1.LocalReport.SetParameters(reportParameters.ToArray)
        End Using

        ' The lines are loaded for this one slip's id and bound as the detail rows in DataSet1.
        Dim lines As List(Of VIN_PACKING_SLIPLINES_VO1) = ServiceOutbound.TinPackingSlipLinesGetListVo2(PackingSlip.TPS_ID)

        ' The data sources are cleared so that each refresh replaces, rather than adds to, those
        ' bound by the previous run.
        ReportViewer1.LocalReport.DataSources.Clear()

        Dim RDS As New ReportDataSource("DataSet1", lines)
        ReportViewer1.LocalReport.DataSources.Add(RDS)

        ' The same slip that selected the lines is the one-row header dataset, so the header and
        ' the lines always describe the same slip in this path.
        Dim packingSlips As New List(Of VOB_OUTBOUND_PACKINGSLIP_VO1)
        packingSlips.Add(PackingSlip)

        Dim RDS2 As New ReportDataSource("DataSet2", packingSlips)
        ReportViewer1.LocalReport.DataSources.Add(RDS2)

        ' The owner row is bound the same way as in the many-slip path, so both layouts can read
        ' owner fields from DataSet3.
        Dim owners As New List(Of TMT_OWNERS)
        owners.Add(ctx.Owner)

        Dim RDS3 As New ReportDataSource("DataSet3", owners)
        ReportViewer1.LocalReport.DataSources.Add(RDS3)

        ' The refresh happens last so that the layout, parameters and data sources are all in
        ' place before the report is rendered.
        ReportViewer1.LocalReport.Refresh()

        ReportViewer1.RefreshReport()

    End Sub

End Class
