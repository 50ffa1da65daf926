''' <summary>
''' Picks the task types not yet configured for the owner and depot (CreateEditTmtTaskTypesConfigForm's link
''' button); ShowDialog returns the ticked ones (empty when cancelled). The pick list is 004's PickListForm.
''' </summary>
Public Class FindMultiTmtTaskTypesOwnerDepotForm
    Inherits PrivaTo.PickListForm

    Public Sub New(ByRef ctx As FensaLia.SecurityContext, OwnerId As Long, DepotId As Long)
        MyBase.New("TmtTaskTypesGrp", "TlyTaskTypeNameLbl", Function(n) New Service().TmtTaskTypesExceptByOwnerAndDepot(OwnerId, DepotId, n), True,
                   "TTT_CODE", "TmtTaskTypesCodeLbl", "TTT_NAME", "TlyTaskTypeNameLbl")
    End Sub

    Public Shadows Function ShowDialog() As List(Of TMT_TASK_TYPES)
        MyBase.ShowDialog()
        Return Picked.Cast(Of TMT_TASK_TYPES).ToList
    End Function
End Class
