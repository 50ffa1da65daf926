Imports FensaLia

''' <summary>
''' Query of the depot's rack positions: create opens the bulk creation, edit the mass edit of the
''' chosen positions, delete soft-deletes a position holding no stock.
''' </summary>
Public Class QueryTlyRackPositionsForm_Mod
    Inherits QueryMaintenanceForm(Of VLY_RACK_POSITIONS_VO1)

    Private TxtCode As TextBox
    Private CmbSection As ComboBox
    Private CmbState As ComboBox

    Public Sub New(ByRef _ctx As SecurityContext)
        MyBase.New(_ctx, "TlyRackPositions", "RCP_ID")
        ' Multiple selection lets edit take every selected row at once (see EditForm).
        CCLDatagridControl1.CCLSeleccionMultiple = True
        TxtCode = AddText("TlyRackPositionsCodeLbl")
        CmbSection = AddCombo("TlySectionsNameLbl", Service.TlySectionsGetCList(ctx.Depot.DPT_ID, Nothing), "SEC_DESCRIPTION", "SEC_ID")
        ' State values come from the location states (RLS_CODE), not from the active/inactive list
        ' AddState gives.
        CmbState = AddCombo("TlyRackPositionsStateLbl", Service.TlyLocationStatesGetCList(), "RLS_NAME", "RLS_CODE")
    End Sub

    Public Overrides Sub LoadColumnas()
        ' A Nothing header key makes the header the column name; the column stays hidden.
        AddColumn("RCP_ID", Nothing, GetType(Long), False)
        AddColumn("RCP_CODE", "TlyRackPositionsCodeLbl", GetType(String))
        AddColumn("SEC_DESCRIPTION", "TlySectionsNameLbl", GetType(String))
        AddColumn("LAN_DESCRIPTION", "TlyLanesNameLbl", GetType(String))
        AddColumn("RCP_COLUMN", "TlyRackPositionsColumnLbl", GetType(Long))
        AddColumn("RCP_HEIGHT", "TlyRackPositionsHeightLbl", GetType(Long))
        AddColumn("RCP_DEPTH", "TlyRackPositionsDepthLbl", GetType(Long))
        AddColumn("RCP_TYPE", "TlyRackPositionsTypeRackPositionsLbl", GetType(String))
        AddColumn("RLS_NAME", "TlyRackPositionsStateLbl", GetType(String))
        AddColumn("OWN_NAME", "TmtOwnersNameLbl", GetType(String))
        AddColumn("RCP_ALLOWED_LPNS", "TlyRackPositionsAllowedLpnsLbl", GetType(Long))
        ' Hidden Long columns kept in each row.
        For Each Column As String In {"RCP_RACK_TYPE_ID", "RCP_INPUT_AREA_ID", "RCP_PICKING_AREA_ID", "RCP_SUPPLY_AREA_ID", "RCP_OWNER_ID", "RCP_ITEM_ID", "QUANTITY_LPNS", "RCP_UOM_ID"}
            AddColumn(Column, Nothing, GetType(Long), False)
        Next
        ' Size columns kept hidden as Decimal.
        For Each Column As String In {"RCP_HEIGHT_SIZE", "RCP_WIDTH_SIZE", "RCP_DEPTH_SIZE"}
            AddColumn(Column, Nothing, GetType(Decimal), False)
        Next
        AddColumn("RCP_STATE", Nothing, GetType(String), False)
        AddColumn("RCP_MULTIREFERENCE", Nothing, GetType(String), False)
        AddColumn("RCP_PIA", Nothing, GetType(String), False)
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of VLY_RACK_POSITIONS_VO1)
        ' State goes by name, so parameters between Section and State keep their defaults. An
        ' empty section combo gives 0 through CLng.
        Return Service.TlyRackPositionsByFilter(ctx.Depot.DPT_ID, Skip, Take, Sort, TxtCode.Text, CLng(CmbSection.SelectedValue), State:=CStr(CmbState.SelectedValue))
    End Function

    Protected Overrides Function Count() As Long
        ' Same depot, code, section and state as Query, so the total matches.
        Return Service.TlyRackPositionsCountByFilter(ctx.Depot.DPT_ID, TxtCode.Text, CLng(CmbSection.SelectedValue), State:=CStr(CmbState.SelectedValue))
    End Function

    Protected Overrides Function Remove(Id As Long) As Boolean
        ' A False check keeps the position, and TlyRackPositionsMsgBoxDeletedAlert is shown.
        If Not Service.TlyRackPositionsEnabledToDeleted(Id) Then Return False
        Service.TlyRackPositionsDelete(Id, ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        ' Create ignores Row and opens the bulk creation.
        If Action = Util.ActionForm.CREAR Then Return New CreateTlyRackPositionsForm_Mod(ctx)
        ' Edit ignores the single Row and passes all rows selected in the grid.
        Return New EditTlyRackPositionsForm(ctx, CCLDatagridControl1.CCLDatosSeleccionados)
    End Function
End Class
