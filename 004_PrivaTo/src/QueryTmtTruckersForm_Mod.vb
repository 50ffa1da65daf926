Imports FensaLia

''' <summary>
''' Query of TmtTruckers (VMT_TRUCKERS_VO1): filters, the paged grid, and the create, edit and delete of its rows.
''' </summary>
Public Class QueryTmtTruckersForm_Mod
    Inherits QueryMaintenanceForm(Of VMT_TRUCKERS_VO1)

    Private TxtName As TextBox
    Private CmbState As ComboBox

    Public Sub New(ByRef _ctx As SecurityContext)
        ' The key column TRK_ID is typed Long in the grid, like the Id that Remove receives,
        ' although it is not the first column added.
        MyBase.New(_ctx, "TmtTruckers", "TRK_ID")
        ' Only a name text box and a state combo are built. Their values are read when Query and
        ' Count run.
        TxtName = AddText("TmtTruckersNameLbl")
        CmbState = AddState("TmtTruckersStateLbl")
    End Sub

    Public Overrides Sub LoadColumnas()
        ' The grid also lists the city, country and department fields of the view row (CIT_, COU_,
        ' DEP_). As in the other forms, only the Long id columns are passed False as the last
        ' argument.
        AddColumn("CIT_CODE", "TmtCitiesCodeLbl", GetType(String), True)
        AddColumn("CIT_NAME", "TmtCitiesNameLbl", GetType(String), True)
        AddColumn("CIT_STATE", "TmtCitiesStateLbl", GetType(String), True)
        AddColumn("COU_CODE", "TmtCountriesCodeLbl", GetType(String), True)
        AddColumn("COU_ID", "TmtCountriesIdLbl", GetType(Long), False)
        AddColumn("COU_NAME", "TmtCountriesNameLbl", GetType(String), True)
        AddColumn("COU_STATE", "TmtCountriesStateLbl", GetType(String), True)
        AddColumn("DEP_CODE", "TmtDepartmentsCodeLbl", GetType(String), True)
        AddColumn("DEP_ID", "TmtDepartmentsIdLbl", GetType(Long), False)
        AddColumn("DEP_NAME", "TmtDepartmentsNameLbl", GetType(String), True)
        AddColumn("DEP_STATE", "TmtDepartmentsStateLbl", GetType(String), True)
        AddColumn("TRK_ADDRESS", "TmtTruckersAddressLbl", GetType(String), True)
        AddColumn("TRK_CITY_ID", "TmtTruckersCityIdLbl", GetType(Long), False)
        AddColumn("TRK_EMAIL", "TmtTruckersEmailLbl", GetType(String), True)
        AddColumn("TRK_ID", "TmtTruckersIdLbl", GetType(Long), False)
        AddColumn("TRK_NAME", "TmtTruckersNameLbl", GetType(String), True)
        AddColumn("TRK_NOTE", "TmtTruckersNoteLbl", GetType(String), True)
        AddColumn("TRK_PHONE", "TmtTruckersPhoneLbl", GetType(String), True)
        AddColumn("TRK_STATE", "TmtTruckersStateLbl", GetType(String), True)
        AddColumn("TRK_UID", "TmtTruckersUidLbl", GetType(String), True)
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of VMT_TRUCKERS_VO1)
        ' Filters come first here, and Skip, Take and Sort come last. The literal 0 between name
        ' and state is the same here and in Count, so the page and the total use one filter.
        Return Service.TmtTruckersGetByFilter(TxtName.Text, 0, CStr(CmbState.SelectedValue), Skip, Take, Sort)
    End Function

    Protected Overrides Function Count() As Long
        ' Count repeats Query's filter arguments without the paging ones, so the total matches the
        ' rows being paged.
        Return Service.TmtTruckersGetByFilterCount(TxtName.Text, 0, CStr(CmbState.SelectedValue))
    End Function

    Protected Overrides Function Remove(Id As Long) As Boolean
        ' The delete runs only when TmtTruckersEnabledToDeleted returns True. Otherwise False is
        ' returned and nothing is removed.
        If Not Service.TmtTruckersEnabledToDeleted(Id) Then Return False
        Service.TmtTruckersDelete(Id, ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        Return New CreateEditTmtTruckersForm_Mod(ctx, Action, Row)
    End Function
End Class
