''' <summary>
''' A Datamax label printer (DPL language): the TMT_PRINTERS row the user chose; its PRT_NAME is the
''' spooler queue the label files go to through RawPrinterHelper.
''' </summary>
Public Class DatamaxPrinter

    Private ReadOnly Printer As TMT_PRINTERS

    Public Sub New(Printer As TMT_PRINTERS)
        Me.Printer = Printer
    End Sub

    Public ReadOnly Property PRT_NAME As String
        Get
            Return Printer.PRT_NAME
        End Get
    End Property

End Class
