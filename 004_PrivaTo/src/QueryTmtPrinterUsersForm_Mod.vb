Imports FensaLia

''' <summary>
''' Query of TmtPrinterUsers (VMT_PRINTERS_VO2): filters, the paged grid, and the create, edit and delete of its rows.
''' </summary>
Public Class QueryTmtPrinterUsersForm_Mod
    Inherits QueryMaintenanceForm(Of VMT_PRINTERS_VO2)

    ''' <summary>
    ''' This is the only filter: the grid lists printers by name, without state or context scoping.
    ''' </summary>
    Private TxtName As TextBox

    Public Sub New(ByRef _ctx As SecurityContext)
        ' The key is PRT_ID, so each grid row is a printer, and the Id given to Remove is a
        ' printer id.
        MyBase.New(_ctx, "TmtPrinterUsers", "PRT_ID")
        TxtName = AddText("TmtPrinterNameLbl")
    End Sub

    Public Overrides Sub LoadColumnas()
        AddColumn("PRT_ID", "TmtPrinterUsersIdLbl", GetType(Long), False)
        AddColumn("PRT_PLANT_ID", "TmtPrinterUsersPlantIdLbl", GetType(Long), False)
        AddColumn("PRT_NAME", "TmtPrinterUsersNameLbl", GetType(String), True)
        AddColumn("PRT_PORT", "TmtPrinterUsersPortLbl", GetType(String), True)
        AddColumn("PRT_DESCRIPTION", "TmtPrinterUsersDescriptionLbl", GetType(String), True)
        AddColumn("PLT_NAME", "TmtPlantsNameLbl", GetType(String), True)
        AddColumn("PLT_STATE", "TmtPlantsStateLbl", GetType(String), True)
        ' COUNT_USERS is typed Decimal, unlike the Long used by COUNT_DEPOTS in the owners form.
        AddColumn("COUNT_USERS", "TmtPrinterUsersUsersLbl", GetType(Decimal), True)
    End Sub

    Protected Overrides Function Query(Skip As Long, Take As Long, Sort As String) As List(Of VMT_PRINTERS_VO2)
        ' Calls the Filter2 variant of the printers query, with two literal zeros ahead of the
        ' name, matching the VMT_PRINTERS_VO2 rows.
        Return Service.TmtPrintersGetByFilter2(0, 0, TxtName.Text, Skip, Take, Sort)
    End Function

    Protected Overrides Function Count() As Long
        ' Count passes the same two zeros and name, so the total matches the pages.
        Return Service.TmtPrintersGetByFilter2Count(0, 0, TxtName.Text)
    End Function

    Protected Overrides Function Remove(Id As Long) As Boolean
        ' Deletes by printer id with no prior eligibility check, so the method returns True unless
        ' this call throws.
        Service.TmtPrinterUsersDeleteByPrinterId(Id, ctx.UserName)
        Return True
    End Function

    Protected Overrides Function EditForm(Action As Util.ActionForm, Row As DataRow) As Form
        Return New CreateEditTmtPrinterUsersForm_Mod(ctx, Action, Row)
    End Function
End Class
