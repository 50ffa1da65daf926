''' <summary>
''' Second step of the item unit of measure import wizard: the sheet's rows go to Temp\mntce_item_uoms_<Uid>.csv, the
''' 11 columns that Resources\mntce_item_uoms.ctl reads (see InterfaceFileForm2).
''' </summary>
Public Class InterfaceItemsUomsForm2
    Inherits InterfaceFileForm2

    Public Sub New(ByRef ctx As FensaLia.SecurityContext, Uid As String, Parameters As Hashtable)
        MyBase.New(ctx, Uid, Parameters, "mntce_item_uoms", 11)
    End Sub
End Class
