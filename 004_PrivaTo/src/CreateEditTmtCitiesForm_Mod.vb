Imports FensaLia

''' <summary>
''' Creates or edits a row of TMT_CITIES (opened from its query screen with the grid row).
''' </summary>
Public Class CreateEditTmtCitiesForm_Mod
    Inherits CreateEditMaintenanceForm(Of TMT_CITIES)

    ''' <summary>
    ''' The department combo stores DEP_ID into CIT_DEP_ID and is required. The zip code is the only
    ''' optional field.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Row As DataRow)
        MyBase.New(_ctx, Action, Row, "TmtCities")
        AddCombo("CIT_DEP_ID", "TmtDepartmentsNameLbl", Service.TmtDepartmentsGetByFilter(0, Nothing, Nothing, 0, 0, "DEP_NAME"), "DEP_NAME", "DEP_ID", True)
        AddText("CIT_CODE", "TmtCitiesCodeLbl", True)
        AddText("CIT_NAME", "TmtCitiesNameLbl", True)
        AddText("CIT_ZIP_CODE", "TmtCitiesZipCodeLbl")
        AddState("CIT_STATE", "TmtCitiesStateLbl")
    End Sub

    ''' <summary>
    ''' Codes are unique within a department. The required department is checked first, so
    ''' CIT_DEP_ID is set when this runs.
    ''' </summary>
    Protected Overrides Function CheckRules() As String
        Dim o = Service.TmtCitiesGetByCodeAndDepartment(Entity.CIT_DEP_ID, Entity.CIT_CODE)
        If o IsNot Nothing AndAlso o.CIT_ID <> Entity.CIT_ID Then Return Util.GetResxMessage("TmtCitiesCodeDuplicatedAlert")
        Return ""
    End Function

    ''' <summary>
    ''' No owner or depot is stamped; the city is saved exactly as edited.
    ''' </summary>
    Protected Overrides Sub Save()
        If Action = Util.ActionForm.CREAR Then Service.TmtCitiesCreate(Entity, ctx.UserName) Else Service.TmtCitiesUpdate(Entity, ctx.UserName)
    End Sub
End Class
