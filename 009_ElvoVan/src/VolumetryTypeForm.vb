' Displays a local RDLC report for one outbound order, and a volumetry type code of "4", "5" or
' "6" selects the layout, the titles and the data. The constructor stores the security context,
' the selected order row and the type, then sets the labels. The Load handler and any later viewer
' refresh both go through RefreshReport. RefreshReport fills report parameters from the row, the
' context's depot and owner, and the language resource file, then binds the data sources. A flag
' shared with the ReportRefresh handler stops the refresh that RefreshReport starts itself from
' being handled as a new one.
Imports Microsoft.Reporting.WinForms
Imports TorreVo.CCLUtilidades
Imports System.ComponentModel
Public Class VolumetryTypeForm
    ''' <summary>
    ''' Supplies the depot and owner names for the parameters, and the owner object that is bound as
    ''' DataSet2 for types other than "6".
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private ServiceOutbound As IServiceOutbound = New ServiceOutbound
    ''' <summary>
    ''' RefreshReport reads the columns OBO_ID, OBO_ORDER, CST_NAME, OBT_DESCRIPTION and OBO_NOTE
    ''' from this row on every rebuild, so all of them must be present.
    ''' </summary>
    Private _Row As DataRow = Nothing
    ''' <summary>
    ''' One context is shared by both DAOs; the packing slip lines DAO is only created inside
    ''' RefreshReport for type "6".
    ''' </summary>
    Private Context As ContextOutbound
    Private TobOutboundOrderLinesDao As TobOutboundOrderLinesDao
    Private TPSLinesDao As TinPackingSlipLinesDao
    ''' <summary>
    ''' Any value other than "4", "5" or "6" leaves the embedded report unset, and no title
    ''' parameter is added.
    ''' </summary>
    Private _type As String
    ''' <summary>
    ''' True only while RefreshReport runs its own ReportViewer1.RefreshReport call, so the
    ''' ReportRefresh handler does not start a nested rebuild.
    ''' </summary>
    Private _refreshing As Boolean = False

    Sub New(ByRef _ctx As FensaLia.SecurityContext, ByVal Row As DataRow, ByVal type As String)
        'Gets the properties of the DataRow selected.
        MyBase.New()
        Call InitializeComponent()
        ctx = _ctx
        _type = type 'Type of volumetry
        _Row = Row
        Context = New ContextOutbound
        Me.TobOutboundOrderLinesDao = New TobOutboundOrderLinesDao(Context)
        ' Called after InitializeComponent because it writes to the viewer and to the labels that
        ' InitializeComponent creates.
        SetResources()
    End Sub

    Private Sub VolumetryType4Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            RefreshReport()
            ' This call runs with _refreshing already back to False, so if the viewer raises
            ' ReportRefresh here, the handler rebuilds the report once more.
            Me.ReportViewer1.RefreshReport()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub SetResources()
        Using resx As New Resources.ResXResourceSet(My.Resources.langFile)
            ' "4" and "5" each have their own layout, and "6" uses the Maquila variant of the type
            ' 4 layout and its labels.
            If _type = "4" Then
                ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan.VolumetryType4.rdlc"
                Me.Text = resx.GetString("OutboundOrderLinesVolumetry4Lbl")
                LblTitle.Text = resx.GetString("OutboundOrderLinesVolumetry4Lbl")
                LblPathMenu.Text = resx.GetString("OutboundOrderLinesVolumetry4PathMenuLbls")
            ElseIf _type = "5" Then
                ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan.VolumetryType5.rdlc"
                Me.Text = resx.GetString("OutboundOrderLinesVolumetry5Lbl")
                LblTitle.Text = resx.GetString("OutboundOrderLinesVolumetry5Lbl")
                LblPathMenu.Text = resx.GetString("OutboundOrderLinesVolumetry5PathMenuLbls")
            ElseIf _type = "6" Then
                ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan.VolumetryType4Maquila.rdlc"
                Me.Text = resx.GetString("OutboundOrderLinesVolumetry4MaquilaLbl")
                LblTitle.Text = resx.GetString("OutboundOrderLinesVolumetry4MaquilaLbl")
                LblPathMenu.Text = resx.GetString("OutboundOrderLinesVolumetry4MaquilaPathMenuLbls")
            End If

            ' The close button label is set whatever the type is.
            BtnClose.Text = resx.GetString("AppCloseBtn")
        End Using
    End Sub

    Private Sub RefreshReport()
        Try
            ReportViewer1.Visible = True
            ' The parameters set below must be defined in the chosen layout, so the embedded
            ' resource is assigned again before SetParameters on every rebuild.
            If _type = "4" Then
                ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan.VolumetryType4.rdlc"
            ElseIf _type = "5" Then
                ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan.VolumetryType5.rdlc"
            ElseIf _type = "6" Then
                ReportViewer1.LocalReport.ReportEmbeddedResource = "ElvoVan.VolumetryType4Maquila.rdlc"
            End If
            ' Lets the layout load images from outside the report definition.
            ReportViewer1.LocalReport.EnableExternalImages = True
            Using _resx As New Resources.ResXResourceSet(My.Resources.langFile)
                Dim _parameters As New List(Of ReportParameter)
                'Adds the parameters for the report.
                _parameters.Add(New ReportParameter("OutboundOrderIdLbl", _Row("OBO_ID").ToString))
                If _type = "4" Then
                    _parameters.Add(New ReportParameter("OutboundOrderLinesTitleLbl", _resx.GetString("OutboundOrderLinesVolumetry4Lbl")))
                ElseIf _type = "5" Then
                    _parameters.Add(New ReportParameter("OutboundOrderLinesTitleLbl", _resx.GetString("OutboundOrderLinesVolumetry5Lbl")))
                ElseIf _type = "6" Then
                    _parameters.Add(New ReportParameter("OutboundOrderLinesTitleLbl", _resx.GetString("OutboundOrderLinesVolumetry4MaquilaLbl")))
                End If

                _parameters.Add(New ReportParameter("ProcessDateLbl", _resx.GetString("DefaultRdclProcessDateLbl")))
                _parameters.Add(New ReportParameter("ProcessTimeLbl", _resx.GetString("DefaultRdclProcessTimeLbl")))
                _parameters.Add(New ReportParameter("DocumentLbl", _resx.GetString("TobOutboundOrdersDocumentLbl")))
                _parameters.Add(New ReportParameter("DocumentValueLbl", _Row("OBO_ORDER").ToString))
                _parameters.Add(New ReportParameter("ClientLbl", _resx.GetString("AppCustomerLbl")))
                _parameters.Add(New ReportParameter("ClientValueLbl", _Row("CST_NAME").ToString))
                _parameters.Add(New ReportParameter("OutboundTypeLbl", _resx.GetString("AppOutboundTypeLbl")))
                _parameters.Add(New ReportParameter("OutboundTypeValueLbl", _Row("OBT_DESCRIPTION").ToString))
                _parameters.Add(New ReportParameter("TypeVolumetryLbl", _resx.GetString("AppTypeVolumetryLbl")))
                _parameters.Add(New ReportParameter("TypeVolumetryValueLbl", _Row("OBO_NOTE").ToString))
                _parameters.Add(New ReportParameter("DepotNameLbl", _resx.GetString("PackingSlipRdclDepotNameLbl")))
                _parameters.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
                _parameters.Add(New ReportParameter("OwnerNameLbl", _resx.GetString("PackingSlipRdclOwnerNameLbl")))
                _parameters.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))

                _parameters.Add(New ReportParameter("Reference2Lbl", _resx.GetString("AppReference2Lbl")))
                _parameters.Add(New ReportParameter("MaiSkuLbl", _resx.GetString("PickingRdclSkuLbl")))
                _parameters.Add(New ReportParameter("MaiDescriptionLbl", _resx.GetString("PickingRdclDescriptionLbl")))
                _parameters.Add(New ReportParameter("QtyLbl", _resx.GetString("AppEachQtyLbl")))
                _parameters.Add(New ReportParameter("Noteslbl", _resx.GetString("AppNoteLbl")))
                _parameters.Add(New ReportParameter("TotalGroupLbl", _resx.GetString("PickingTotalGroupLbl")))
                _parameters.Add(New ReportParameter("PageNumberLbl", _resx.GetString("DefaultRdclPageNumberLbl")))
                ' The owner name is lowercased and then title-cased before it fills the format
                ' string, so "ACME LOGISTICS" becomes "Acme Logistics".
                Dim _copyright As String = String.Format(_resx.GetString("DefaultRdclCopyrightLbl"), System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant))
                _parameters.Add(New ReportParameter("CopyrightLbl", _copyright))
                ' Only the Maquila layout takes the order id as a separate parameter.
                If _type = "6" Then
                    _parameters.Add(New ReportParameter("TPS_ORDER_ID_PARAMETER", Convert.ToString(_Row("OBO_ID"))))
                End If
                ReportViewer1.LocalReport.SetParameters(_parameters.ToArray)
            End Using
            ' Clearing first stops repeated rebuilds from adding data sources with the same names
            ' again.
            ReportViewer1.LocalReport.DataSources.Clear()

            ' The data source names must match the dataset names in each layout: packing slip
            ' lines for type "6", or order lines plus a one-item owner list for the other types.
            If _type = "6" Then
                Dim ListTPSLines As New List(Of TIN_PACKING_SLIPLINES_VO2)
                ' A new DAO is created on each rebuild, using the shared context.
                TPSLinesDao = New TinPackingSlipLinesDao(Context)
                ListTPSLines = TPSLinesDao.GetListByOrderId(_Row("OBO_ID"))

                Dim source As ReportDataSource = New ReportDataSource("Packing_sliplines_Outbound_orderLines", ListTPSLines)
                ReportViewer1.LocalReport.DataSources.Add(source)
            Else

                Dim Nodos As List(Of VOB_OUTBOUND_ORDERLINES_VO1) = TobOutboundOrderLinesDao.GetListVO1(_Row("OBO_ID"))
                Dim source As ReportDataSource = New ReportDataSource("DataSet1", Nodos)
                ReportViewer1.LocalReport.DataSources.Add(source)
                Dim owners As New List(Of FensaLia.TMT_OWNERS)
                owners.Add(ctx.Owner)
                Dim source2 As ReportDataSource = New ReportDataSource("DataSet2", owners)
                ReportViewer1.LocalReport.DataSources.Add(source2)

            End If

            ReportViewer1.LocalReport.Refresh()
            ' The flag is raised only around the viewer refresh, after the parameters and data
            ' sources are already in place.
            _refreshing = True
            Try
                ReportViewer1.RefreshReport()
            Finally
                _refreshing = False
            End Try
        Catch ex As Exception
            ' Errors are shown to the user here and not rethrown, so a failed rebuild leaves the
            ' form open.
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Every viewer refresh not started inside RefreshReport rebuilds parameters and data sources from the stored row, so the report
    ''' always reflects the current database state.
    ''' </summary>
    Private Sub ReportViewer1_ReportRefresh(ByVal sender As Object, ByVal e As CancelEventArgs) Handles ReportViewer1.ReportRefresh
        If Not _refreshing Then RefreshReport()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
