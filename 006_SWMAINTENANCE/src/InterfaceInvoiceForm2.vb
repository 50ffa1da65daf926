''' <summary>
''' Second step of the invoice import wizard: the sheet's rows go to Temp\tob_invoices_<Uid>.csv, the
''' 3 columns that Resources\tob_invoices.ctl reads (see InterfaceFileForm2).
''' </summary>
Public Class InterfaceInvoiceForm2
    Inherits InterfaceFileForm2

    Public Sub New(ByRef ctx As FensaLia.SecurityContext, Uid As String, Parameters As Hashtable)
        MyBase.New(ctx, Uid, Parameters, "tob_invoices", 3)
    End Sub
End Class
