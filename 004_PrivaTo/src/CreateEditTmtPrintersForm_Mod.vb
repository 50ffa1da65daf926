Imports FensaLia

''' <summary>
''' Creates or edits a row of TMT_PRINTERS (opened from its query screen with the grid row).
''' </summary>
Public Class CreateEditTmtPrintersForm_Mod
    Inherits CreateEditMaintenanceForm(Of TMT_PRINTERS)

    ''' <summary>
    ''' The plant combo stores PLT_ID into PRT_PLANT_ID. Plant, name and port are required, while
    ''' description is optional.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Row As DataRow)
        MyBase.New(_ctx, Action, Row, "TmtPrinters")
        AddCombo("PRT_PLANT_ID", "TmtPlantsNameLbl", Service.TmtPlantsGetByCList(0, Nothing), "PLT_NAME", "PLT_ID", True)
        AddText("PRT_NAME", "TmtPrinterNameLbl", True)
        AddText("PRT_DESCRIPTION", "TmtPrintersDescriptionLbl")
        AddText("PRT_PORT", "TmtPrintersPortLbl", True)
    End Sub

    ''' <summary>
    ''' Names, not codes, are unique within a plant. A printer of that plant with this name and
    ''' another PRT_ID is a duplicate.
    ''' </summary>
    Protected Overrides Function CheckRules() As String
        Dim o = Service.TmtPrintersGetByNameAndPlant(Entity.PRT_PLANT_ID, Entity.PRT_NAME)
        If o IsNot Nothing AndAlso o.PRT_ID <> Entity.PRT_ID Then Return Util.GetResxMessage("TmtPrintersNameDuplicatedAlert")
        Return ""
    End Function

    ''' <summary>
    ''' The entity is passed to the service as edited, with no stamping.
    ''' </summary>
    Protected Overrides Sub Save()
        If Action = Util.ActionForm.CREAR Then Service.TmtPrintersCreate(Entity, ctx.UserName) Else Service.TmtPrintersUpdate(Entity, ctx.UserName)
    End Sub
End Class
