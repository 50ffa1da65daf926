Imports FensaLia

''' <summary>
''' Creates or edits a row of VMT_CUSTOMERS_CATEGORIES_VO1 (opened from its query screen with the grid row).
''' </summary>
Public Class CreateEditTmtCustomersCategoriesForm_Mod
    Inherits CreateEditMaintenanceForm(Of VMT_CUSTOMERS_CATEGORIES_VO1)

    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Row As DataRow)
        MyBase.New(_ctx, Action, Row, "TmtCustomersCategories")
        AddText("CSTC_CODE", "TmtCustomersCategoriesCodeLbl", True)
        AddText("CSTC_NAME", "TmtCustomersCategoriesNameLbl", True)
        AddText("CSTC_DESCRIPTION", "TmtCustomersCategoriesDescriptionLbl")
    End Sub

    Protected Overrides Function CheckRules() As String
        Return ""
    End Function

    Protected Overrides Sub Save()
        If Action = Util.ActionForm.CREAR Then Service.TmtCustomersCategoriesCreate(Entity, ctx.UserName) Else Service.TmtCustomersCategoriesUpdate(Entity, ctx.UserName)
    End Sub
End Class
