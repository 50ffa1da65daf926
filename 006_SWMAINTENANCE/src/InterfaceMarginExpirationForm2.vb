''' <summary>
''' Second step of the expiry margin import wizard: the sheet's rows go to Temp\expnmarginitems_<Uid>.csv, the
''' 2 columns that Resources\expnmarginitems.ctl reads (see InterfaceFileForm2).
''' </summary>
Public Class InterfaceMarginExpirationForm2
    Inherits InterfaceFileForm2

    Public Sub New(ByRef ctx As FensaLia.SecurityContext, Uid As String, Parameters As Hashtable)
        MyBase.New(ctx, Uid, Parameters, "expnmarginitems", 2)
    End Sub
End Class
