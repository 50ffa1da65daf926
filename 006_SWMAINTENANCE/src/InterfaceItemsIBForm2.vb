''' <summary>
''' Second step of the initial inventory import wizard: the sheet's rows go to Temp\invt_inventory_<Uid>.csv, the
''' 7 columns that Resources\invt_inventory.ctl reads (see InterfaceFileForm2).
''' </summary>
Public Class InterfaceItemsIBForm2
    Inherits InterfaceFileForm2

    Public Sub New(ByRef ctx As FensaLia.SecurityContext, Uid As String, Parameters As Hashtable)
        MyBase.New(ctx, Uid, Parameters, "invt_inventory", 7)
    End Sub
End Class
