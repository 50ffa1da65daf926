Imports FensaLia

''' <summary>
''' Query of TmtDepots (VMT_DEPOTS_VO1): filters, the paged grid, and the create, edit and delete of its rows.
''' </summary>
Public Class QueryTmtDepotsForm_Mod
    Inherits QueryMaintenanceForm(Of VMT_DEPOTS_VO1)

    ''' <summary>
    ''' Both filters are read when Query or Count runs; nothing here reacts to their edits.
    ''' </summary>
    Private TxtName As TextBox
    Private CmbState As ComboBox

    Public Sub New(ByRef _ctx As SecurityContext)
        MyBase.New(_ctx, "TmtDepots", "DPT_ID")
        TxtName = AddText("TmtDepotNameLbl")
        CmbState = AddState("TmtDepotsStateLbl")
    End Sub

    Public Overrides Sub LoadColumnas()
        AddColumn("DPT_ID", "TmtDepotsIdLbl", GetType(Long), False)
        AddColumn("DPT_CODE", "TmtDepotsCodeLbl", GetType(String), True)
        AddColumn("DPT_NAME", "TmtDepotsNameLbl", GetType(String), True)
        AddColumn("DPT_STATE", "TmtDepotsStateLbl", GetType(String), True)
        ' DPT_PLANT_ID links the depot to the plant whose name and state follow.
        AddColumn("DPT_PLANT_ID", "TmtDepotsPlantIdLbl", GetType(Long), False)
        AddColumn("PLT_NAME", "TmtPlantsNameLbl", GetType(String), True)
        AddColumn("PLT_STATE", "TmtPlantsStateLbl", GetType(String), True)
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of VMT_DEPOTS_VO1)
        ' Unlike the traffic-area form, this list is not limited to ctx.Depot: the first argument
        ' is a literal 0, and Count passes the same 0.
        Return Service.TmtDepotsGetByFilter(0, TxtName.Text, CStr(CmbState.SelectedValue), Skip, Take, Sort)
    End Function

    Protected Overrides Function Count() As Long
        ' Count keeps the same arguments as Query without the paging, so the total and the pages
        ' agree.
        Return Service.TmtDepotsGetByFilterCount(0, TxtName.Text, CStr(CmbState.SelectedValue))
    End Function

    Protected Overrides Function Remove(Id As Long) As Boolean
        ' The delete follows a passing check. A refusal returns False and keeps the depot.
        If Not Service.TmtDepotsEnabledToDeleted(Id) Then Return False
        Service.TmtDepotsDelete(Id, ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        Return New CreateEditTmtDepotsForm_Mod(ctx, Action, Row)
    End Function
End Class
