''' <summary>
''' Second step of the item inbound work import wizard: the sheet's rows go to Temp\iteminbworks_<Uid>.csv, the
''' 5 columns that Resources\iteminbworks.ctl reads (see InterfaceFileForm2).
''' </summary>
Public Class InterfaceRegulatoryForm2
    Inherits InterfaceFileForm2

    Public Sub New(ByRef ctx As FensaLia.SecurityContext, Uid As String, Parameters As Hashtable)
        MyBase.New(ctx, Uid, Parameters, "iteminbworks", 5)
    End Sub
End Class
