''' <summary>
''' One SKU of the inventory grid (InventorySkuForm): its item data and where it is stored, as a
''' report to view and print.
''' </summary>
Public Class InventorySkuViewForm
    Inherits ReportScreenForm

    ''' <summary>
    ''' The grid row the screen was opened with. Its SKU, description and three quantities go
    ''' straight into the title and the report parameters, so they show the row's values as passed.
    ''' Its MAI_ID keys both lookups in RefreshReport.
    ''' </summary>
    Private ReadOnly Sku As VIN_INVENTORY_ITEMS_VO1

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, Sku As VIN_INVENTORY_ITEMS_VO1)
        MyBase.New(_ctx, "InventorySkuViewFormLbl", "InventorySkuViewPathMenuLbl")
        Me.Sku = Sku
        ' Text already holds the title that the base constructor read from the language file, so
        ' the label becomes that title followed by the SKU and its description.
        LblTitle.Text = Text & ": " & Sku.MAI_SKU & " " & Sku.MAI_DESCRIPTION
        ' The screen has no filters, so the panel holds only the search button.
        PanelFilters.Controls.Add(BtnSearch)
    End Sub

    Private Sub InventorySkuViewForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Loading fills the report once, so the user does not have to press search first.
        RefreshReport()
    End Sub

    Protected Overrides Sub RefreshReport()
        Dim item = ServiceReports.VmtItemsGetById(ctx.Owner.OWN_ID, Sku.MAI_ID)
        Dim rows = ServiceReports.VinInventoryLocationsGetListBySkuId(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Sku.MAI_ID)
        ShowReport("InventorySkuViewFormLbl", rows,
                   New Microsoft.Reporting.WinForms.ReportParameter("SkuValue", Sku.MAI_SKU),
                   New Microsoft.Reporting.WinForms.ReportParameter("DescriptionValue", Sku.MAI_DESCRIPTION),
                   New Microsoft.Reporting.WinForms.ReportParameter("QtyValue", CStr(Sku.LPI_QTY)),
                   New Microsoft.Reporting.WinForms.ReportParameter("QtyAvailableValue", CStr(Sku.LPI_QTY_AVAILABLE)),
                   New Microsoft.Reporting.WinForms.ReportParameter("QtyBookedValue", CStr(Sku.LPI_QTY_BOOKED)))
        If item IsNot Nothing Then
            ' ShowReport clears every data source, so the item's DataSet3 must be added after it
            ' and the viewer refreshed again. When no item is found, DataSet3 is left out.
            ReportViewer1.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DataSet3", New List(Of VMT_ITEMS_VO1) From {item}))
            ReportViewer1.RefreshReport()
        End If
    End Sub
End Class
