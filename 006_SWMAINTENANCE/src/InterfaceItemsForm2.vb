''' <summary>
''' Second step of the item import wizard: the sheet's rows go to Temp\mntce_items_<Uid>.csv, the
''' 10 columns that Resources\mntce_items.ctl reads (see InterfaceFileForm2).
''' </summary>
Public Class InterfaceItemsForm2
    Inherits InterfaceFileForm2

    Public Sub New(ByRef ctx As FensaLia.SecurityContext, Uid As String, Parameters As Hashtable)
        MyBase.New(ctx, Uid, Parameters, "mntce_items", 10)
    End Sub
End Class
