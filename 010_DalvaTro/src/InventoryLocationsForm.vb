''' <summary>
''' Inventory by location: where each item of the owner is stored (VIN_INVENTORY_LOCATIONS_VO1), by
''' item, LPN, location, section, lane, rack coordinates and location state.
''' </summary>
Public Class InventoryLocationsForm
    Inherits ReportScreenForm

    Private ReadOnly TxtSku As New TextBox, TxtSku2 As New TextBox, TxtDescription As New TextBox, TxtLpn As New TextBox
    Private ReadOnly TxtLocation As New TextBox, TxtCode As New TextBox
    Private ReadOnly TxtColumn As New TextBox With {.Width = 40}, TxtHeight As New TextBox With {.Width = 40}, TxtDepth As New TextBox With {.Width = 40}
    Private ReadOnly CmbClassification As New ComboBox With {.Width = 80}, CmbSection As New ComboBox With {.Width = 140}
    Private ReadOnly CmbLane As New ComboBox With {.Width = 140}, CmbPairOdd As New ComboBox With {.Width = 90}, CmbState As New ComboBox With {.Width = 120}

    ''' <summary>
    ''' Each filter control is registered with its label key before the combos are filled. The
    ''' search button is added last, so it follows all the filters in the panel.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        MyBase.New(_ctx, "InventoryLocationsFormLbl", "InventoryLocationsPathMenuLbl")
        AddFilter("InventoryItemsFormSkuLbl", TxtSku)
        AddFilter("InventoryItemsFormSku2Lbl", TxtSku2)
        AddFilter("InventoryItemsFormDescriptionLbl", TxtDescription)
        AddFilter("InventoryItemsFormClassificationLbl", CmbClassification)
        AddFilter("InventoryLpnCodeLbl", TxtLpn)
        AddFilter("InventoryLocationLbl", TxtLocation)
        AddFilter("TlySectionsLbl", CmbSection)
        AddFilter("TlyLanesLbl", CmbLane)
        AddFilter("TlyRackPositionsCodeLbl", TxtCode)
        AddFilter("TlyRackPositionsColumnLbl", TxtColumn)
        AddFilter("TlyRackPositionsHeightLbl", TxtHeight)
        AddFilter("TlyRackPositionsPairOddLbl", CmbPairOdd)
        AddFilter("TlyRackPositionsDepthLbl", TxtDepth)
        AddFilter("TlyLocationStatesLbl", CmbState)
        PanelFilters.Controls.Add(BtnSearch)
        Bind(CmbClassification, ServiceReports.TmtItemsSlottingClassification(), "DESCRIPTION", "CODE")
        Bind(CmbSection, ServiceReports.TlySectionsGetCList(ctx.Depot.DPT_ID), "SEC_DESCRIPTION", "SEC_ID")
        Bind(CmbPairOdd, ServiceReports.TlyRackPositionsGetPairOddColumns(), "DESCRIPTION", "CODE")
        Bind(CmbState, ServiceReports.TlyLocationStatesGetCList(), "RLS_NAME", "RLS_CODE")
        ' Runs once here so the lane combo has items before the user commits any section.
        ' SelectionChangeCommitted fires only on user choices, not when the code sets a selection.
        LoadLanes()
        AddHandler CmbSection.SelectionChangeCommitted, Sub() LoadLanes()
    End Sub

    ''' <summary>
    ''' The lanes of the chosen section (of every section while none is chosen).
    ''' </summary>
    Private Sub LoadLanes()
        ' With no section selected, SelectedValue is Nothing and CLng turns it into 0, so 0 is the
        ' section id sent to the lane lookup.
        Bind(CmbLane, ServiceReports.TlyLanesGetCList(CLng(CmbSection.SelectedValue)), "LAN_DESCRIPTION", "LAN_ID")
    End Sub

    Protected Overrides Sub RefreshReport()
        ' Text filters are trimmed, so input of only spaces is sent as an empty string. The
        ' section and lane ids become 0 when nothing is selected. The state filter is sent as
        ' Nothing when SelectedIndex is 0 or -1, so the list's first entry never narrows the
        ' query. Classification and pair/odd pass their value through CStr with no such check. The
        ' last two arguments are always 0.
        Dim rows = ServiceReports.VinInventoryLocationsGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtSku.Text.Trim(), TxtSku2.Text.Trim(), TxtDescription.Text.Trim(),
                                                             CStr(CmbClassification.SelectedValue), TxtLpn.Text.Trim(), TxtLocation.Text.Trim(),
                                                             CLng(CmbSection.SelectedValue), CLng(CmbLane.SelectedValue), TxtCode.Text.Trim(),
                                                             NumberOf(TxtColumn), NumberOf(TxtHeight), CStr(CmbPairOdd.SelectedValue), NumberOf(TxtDepth),
                                                             If(CmbState.SelectedIndex > 0, CStr(CmbState.SelectedValue), Nothing), 0, 0)
        ' Unlike RefreshReport on the items form, this call passes no report parameters, only the
        ' rows.
        ShowReport("InventoryLocationsFormLbl", rows)
    End Sub
End Class
