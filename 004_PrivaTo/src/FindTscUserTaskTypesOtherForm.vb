''' <summary>
''' Picks a user that has no task type yet in the owner and depot of ctx; ShowDialog returns it,
''' or Nothing when cancelled.
''' </summary>
Public Class FindTscUserTaskTypesOtherForm
    Inherits PickListForm

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        MyBase.New("TmtUsersFindPathMenuLbl", "TscUserNameLbl", Searcher(_ctx), False,
                   "USR_NAME", "TscUserNameLbl", "USR_DESCRIPTION", "TscUsersDescriptionLbl")
    End Sub

    Private Shared Function Searcher(c As FensaLia.SecurityContext) As Func(Of String, IEnumerable)
        Return Function(n) New ServiceMaintenance().TscUsersFindExcept(c.Owner.OWN_ID, c.Depot.DPT_ID, n)
    End Function

    Public Shadows Function ShowDialog() As TSC_USERS
        MyBase.ShowDialog()
        Return Picked.Cast(Of TSC_USERS).FirstOrDefault
    End Function
End Class
