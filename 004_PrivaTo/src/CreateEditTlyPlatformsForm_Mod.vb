Imports FensaLia

''' <summary>
''' Creates or edits a row of TLY_PLATFORMS (opened from its query screen with the grid row).
''' </summary>
Public Class CreateEditTlyPlatformsForm_Mod
    Inherits CreateEditMaintenanceForm(Of TLY_PLATFORMS)

    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Row As DataRow)
        MyBase.New(_ctx, Action, Row, "TlyPlatforms")
        AddText("PTF_CODE", "TlyPlatformsCodeLbl", True)
        AddText("PTF_DESCRIPTION", "TlyPlatformsDescriptionLbl", True)
    End Sub

    Protected Overrides Function CheckRules() As String
        Dim o = Service.TlyPlatformsGetByCodeAndPlatformArea(0, Entity.PTF_CODE)
        If o IsNot Nothing AndAlso o.PTF_ID <> Entity.PTF_ID Then Return Util.GetResxMessage("TlyPlatformsCodeDuplicatedAlert")
        Return ""
    End Function

    Protected Overrides Sub Save()
        SaveThroughContext("PTF_ID", "TLY_PLATFORMS_SEQ", Sub(o) o.PTF_DEPOT_ID = ctx.Depot.DPT_ID)
    End Sub
End Class
