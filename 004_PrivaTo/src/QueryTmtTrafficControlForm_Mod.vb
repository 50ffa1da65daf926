Imports FensaLia

''' <summary>
''' Query of TmtTrafficControl (VMT_TRAFFIC_CONTROL_VO1): filters, the paged grid, and the create, edit and delete of its rows.
''' </summary>
Public Class QueryTmtTrafficControlForm_Mod
    Inherits QueryMaintenanceForm(Of VMT_TRAFFIC_CONTROL_VO1)

    Private TxtCarrier As TextBox
    Private TxtTrucker As TextBox
    Private TxtPlate As TextBox
    Private CmbState As ComboBox

    Public Sub New(ByRef _ctx As SecurityContext)
        ' TTC_ID, passed here as the key column, is the first grid column and is typed Long, as is
        ' the Id that Remove receives.
        MyBase.New(_ctx, "TmtTrafficControl", "TTC_ID")
        ' Four filters are built: carrier, trucker and plate text boxes and a state combo. Query
        ' and Count read their values when they are called, not when they are built.
        TxtCarrier = AddText("TmtCarrierNameLbl")
        TxtTrucker = AddText("TmtTruckersNameLbl")
        TxtPlate = AddText("TmtTrafficControlPlateLbl")
        CmbState = AddState("TmtTrafficControlStateLbl")
    End Sub

    Public Overrides Sub LoadColumnas()
        ' Every Long column, the id columns, is passed False as the last argument, and every
        ' String and Date column is passed True.
        AddColumn("TTC_ID", "TmtTrafficControlIdLbl", GetType(Long), False)
        AddColumn("TTC_CARRIER_ID", "TmtTrafficControlCarrierIdLbl", GetType(Long), False)
        AddColumn("TTC_TRUCKER_ID", "TmtTrafficControlTruckerIdLbl", GetType(Long), False)
        AddColumn("TTC_PLANT_ID", "TmtTrafficControlPlantIdLbl", GetType(Long), False)
        AddColumn("TTC_PLATE", "TmtTrafficControlPlateLbl", GetType(String), True)
        AddColumn("TTC_DATE", "TmtTrafficControlDateLbl", GetType(Date), True)
        AddColumn("TTC_CHECK_IN", "TmtTrafficControlCheckInLbl", GetType(Date), True)
        AddColumn("TTC_CHECK_OUT", "TmtTrafficControlCheckOutLbl", GetType(Date), True)
        AddColumn("TTC_STATE", "TmtTrafficControlStateLbl", GetType(String), True)
        AddColumn("TTC_TRAILER_PLATE", "TmtTrafficControlTrailerPlateLbl", GetType(String), True)
        AddColumn("TTC_CONTAINER", "TmtTrafficControlContainerLbl", GetType(String), True)
        ' From here on the columns carry CRR_, TRK_, PLT_, OWN_ and VHT_ fields of the same view
        ' row, labelled with the carrier, trucker, plant, owner and vehicle type label keys.
        AddColumn("CRR_UID", "TmtCarriersUidLbl", GetType(String), True)
        AddColumn("CRR_NAME", "TmtCarriersNameLbl", GetType(String), True)
        AddColumn("CRR_STATE", "TmtCarriersStateLbl", GetType(String), True)
        AddColumn("TRK_UID", "TmtTruckersUidLbl", GetType(String), True)
        AddColumn("TRK_NAME", "TmtTruckersNameLbl", GetType(String), True)
        AddColumn("TRK_STATE", "TmtTruckersStateLbl", GetType(String), True)
        AddColumn("PLT_ID", "TmtPlantsIdLbl", GetType(Long), False)
        AddColumn("PLT_CODE", "TmtPlantsCodeLbl", GetType(String), True)
        AddColumn("PLT_NAME", "TmtPlantsNameLbl", GetType(String), True)
        AddColumn("PLT_STATE", "TmtPlantsStateLbl", GetType(String), True)
        AddColumn("CRR_OWNER_ID", "TmtCarriersOwnerIdLbl", GetType(Long), False)
        AddColumn("OWN_NAME", "TmtOwnersNameLbl", GetType(String), True)
        AddColumn("OWN_UID", "TmtOwnersUidLbl", GetType(String), True)
        AddColumn("OWN_PCL", "TmtOwnersPclLbl", GetType(String), True)
        AddColumn("OWN_ADDRESS", "TmtOwnersAddressLbl", GetType(String), True)
        AddColumn("VHT_ID", "TmtVehicleTypesIdLbl", GetType(Long), False)
        AddColumn("VHT_NAME", "TmtVehicleTypesNameLbl", GetType(String), True)
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of VMT_TRAFFIC_CONTROL_VO1)
        ' Paging and sort come first in this call, then the filters. The two literal zeros are
        ' fixed, so only the text boxes and the combo change between calls.
        Return Service.TmtTrafficControlGetByFilter(Skip, Take, Sort, 0, TxtCarrier.Text, TxtTrucker.Text, 0, TxtPlate.Text, CStr(CmbState.SelectedValue))
    End Function

    Protected Overrides Function Count() As Long
        ' The filter arguments are the same values in the same order as in Query, without Skip,
        ' Take and Sort. The count therefore covers exactly the rows the pages are drawn from.
        Return Service.TmtTrafficControlGetCountByFilter(0, TxtCarrier.Text, TxtTrucker.Text, 0, TxtPlate.Text, CStr(CmbState.SelectedValue))
    End Function

    Protected Overrides Function Remove(Id As Long) As Boolean
        ' Unlike the other query forms, this check returns a number. Any nonzero result blocks the
        ' delete and returns False; only zero lets TmtTrafficControlDelete run with the user name.
        If Service.TmtTrafficControlEnabledToDeleted(Id) <> 0 Then Return False
        Service.TmtTrafficControlDelete(Id, ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        Return New CreateEditTmtTrafficControlForm_Mod(ctx, Action, Row)
    End Function
End Class
