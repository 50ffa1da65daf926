''' <summary>
''' Picks the users not yet linked to the printer; ShowDialog returns the ticked ones (empty when
''' cancelled).
''' </summary>
Public Class FindMultiTmtUsersPrintersForm
    Inherits PickListForm

    Public Sub New(ByRef ctx As FensaLia.SecurityContext, PrinterId As Long)
        MyBase.New("TmtUsersFindPathMenuLbl", "TscUserNameLbl", Function(n) New ServiceMaintenance().TscUsersFindExceptPrinters(PrinterId, n), True,
                   "USR_NAME", "TscUserNameLbl", "USR_DESCRIPTION", "TscUsersDescriptionLbl")
    End Sub

    Public Shadows Function ShowDialog() As List(Of TSC_USERS)
        MyBase.ShowDialog()
        Return Picked.Cast(Of TSC_USERS).ToList
    End Function
End Class
