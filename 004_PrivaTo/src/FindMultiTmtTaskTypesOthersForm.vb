''' <summary>
''' Picks the task types the user does not work yet in the owner and depot; ShowDialog returns the
''' ticked ones (empty when cancelled).
''' </summary>
Public Class FindMultiTmtTaskTypesOthersForm
    Inherits PickListForm

    Public Sub New(ByRef ctx As FensaLia.SecurityContext, OwnerId As Long, DepotId As Long, UserId As Long)
        MyBase.New("TmtTaskTypesGrp", "TlyTaskTypeNameLbl", Function(n) New ServiceMaintenance().TmtTaskTypesExceptByUserId(OwnerId, DepotId, UserId, n), True,
                   "TTT_CODE", "TmtTaskTypesCodeLbl", "TTT_NAME", "TlyTaskTypeNameLbl")
    End Sub

    Public Shadows Function ShowDialog() As List(Of TMT_TASK_TYPES)
        MyBase.ShowDialog()
        Return Picked.Cast(Of TMT_TASK_TYPES).ToList
    End Function
End Class
