''' <summary>
''' Picks a customer of the owner in ctx by name (the store screen); ShowDialog returns it, or
''' Nothing when cancelled.
''' </summary>
Public Class TmtCustomersFindForm
    Inherits PickListForm

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        MyBase.New("TmtCustomersNameFrm", "TmtCustomersNameLbl", Searcher(_ctx), False,
                   "CST_UID", "TmtCustomersUidLbl", "CST_NAME", "TmtCustomersNameLbl", "CST_CONTACT", "TmtCustomersContactLbl")
    End Sub

    Private Shared Function Searcher(c As FensaLia.SecurityContext) As Func(Of String, IEnumerable)
        Return Function(n) New ServiceMaintenance().TmtCustomersGetByFilter(c.Owner.OWN_ID, 0, 0, Nothing, n)
    End Function

    Public Shadows Function ShowDialog() As VMT_CUSTOMERS_VO1
        MyBase.ShowDialog()
        Return Picked.Cast(Of VMT_CUSTOMERS_VO1).FirstOrDefault
    End Function
End Class
