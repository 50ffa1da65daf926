''' <summary>
''' Second step of the item location import wizard: the sheet's rows go to Temp\item_location_<Uid>.csv, the
''' 4 columns that Resources\item_location.ctl reads (see InterfaceFileForm2).
''' </summary>
Public Class InterfaceItemsLocationForm2
    Inherits InterfaceFileForm2

    Public Sub New(ByRef ctx As FensaLia.SecurityContext, Uid As String, Parameters As Hashtable)
        MyBase.New(ctx, Uid, Parameters, "item_location", 4)
    End Sub
End Class
