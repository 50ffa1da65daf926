''' <summary>
''' Holds an id, a file name and an invoice file as bytes.
''' </summary>
Public Class _SpInvoiceDao

    Public Property obo_id As Long
    Public Property filename As String
    Public Property obo_invoice_file As Byte()

End Class
