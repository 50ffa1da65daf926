Imports FensaLia

''' <summary>
''' Edits how many tasks of a task type the owner and depot hand out at once (the task types
''' configuration query's edit).
''' </summary>
Public Class CreateEditTmtTaskTypesConfigForm_Mod
    Inherits CreateEditMaintenanceForm(Of TMT_TASKTYPES_CONFIG)

    Private OwnerId As Long
    Private DepotId As Long

    ''' <summary>
    ''' OwnerId and DepotId are stored here and used only in Save; they are not shown as fields on
    ''' the form.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, OwnerId As Long, DepotId As Long, Row As DataRow)
        MyBase.New(_ctx, Action, Row, "TmtTaskTypesConfig")
        Me.OwnerId = OwnerId
        Me.DepotId = DepotId
        AddCombo("TTC_TASKTYPE_ID", "TlyTaskTypeNameLbl", Service.TmtTaskTypesGetByCList(), "TTT_NAME", "TTT_ID", True)
        AddNumber("TTC_TASKS_QTY", "TmtTaskTypesConfigTasksQtyLbl", True)
    End Sub

    Protected Overrides Function CheckRules() As String
        ' Zero and negative quantities are rejected. A quantity of 0 returns the alert and a
        ' quantity of 1 returns "", which lets the save go on.
        Return If(Entity.TTC_TASKS_QTY <= 0, Util.GetResxMessage("TmtTaskTypesConfigTasksQtyAlert"), "")
    End Function

    Protected Overrides Sub Save()
        ' The key column and sequence name are handed to SaveThroughContext. The lambda sets the
        ' owner and depot given to the constructor on the object it receives, whether the action
        ' is create or edit.
        SaveThroughContext("TTC_ID", "TMT_TASKTYPES_CONFIG_SEQ", Sub(o)
                                                                     o.TTC_OWNER_ID = OwnerId
                                                                     o.TTC_DEPOT_ID = DepotId
                                                                 End Sub)
    End Sub
End Class
