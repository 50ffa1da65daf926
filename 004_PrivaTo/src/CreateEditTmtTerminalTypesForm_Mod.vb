Imports FensaLia

''' <summary>
''' Creates or edits a row of TMT_TERMINAL_TYPES (opened from its query screen with the grid row).
''' </summary>
Public Class CreateEditTmtTerminalTypesForm_Mod
    Inherits CreateEditMaintenanceForm(Of TMT_TERMINAL_TYPES)

    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Row As DataRow)
        MyBase.New(_ctx, Action, Row, "TmtTerminalTypes")
        AddText("TTT_CODE", "TmtTerminalTypesCodeLbl", True)
        AddText("TTT_NAME", "TmtTerminalTypesNameLbl", True)
        AddState("TTT_STATE", "TmtTerminalTypesStateLbl")
    End Sub

    Protected Overrides Function CheckRules() As String
        ' The code lookup returns a collection. A row with a different TTT_ID makes the code a
        ' duplicate, while the row being edited never does. This check is not limited by owner.
        If Service.TmtTerminalTypesGetByCode(Entity.TTT_CODE).Any(Function(o) o.TTT_ID <> Entity.TTT_ID) Then Return Util.GetResxMessage("TmtTerminalTypesCodeDuplicatedAlert")
        Return ""
    End Function

    Protected Overrides Sub Save()
        ' Any action other than CREAR is sent to update, and no owner is set on the entity here.
        If Action = Util.ActionForm.CREAR Then Service.TmtTerminalTypesCreate(Entity, ctx.UserName) Else Service.TmtTerminalTypesUpdate(Entity, ctx.UserName)
    End Sub
End Class
