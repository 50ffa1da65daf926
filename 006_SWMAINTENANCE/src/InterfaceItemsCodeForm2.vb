''' <summary>
''' Second step of the item code (EAN) import wizard: the sheet's rows go to Temp\mntce_items_Eans_<Uid>.csv, the
''' 3 columns that Resources\mntce_item_eans.ctl reads (see InterfaceFileForm2).
''' </summary>
Public Class InterfaceItemsCodeForm2
    Inherits InterfaceFileForm2

    Public Sub New(ByRef ctx As FensaLia.SecurityContext, Uid As String, Parameters As Hashtable)
        MyBase.New(ctx, Uid, Parameters, "mntce_items_Eans", 3)
    End Sub
End Class
