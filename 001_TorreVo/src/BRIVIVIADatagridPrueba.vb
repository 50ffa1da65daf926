''' <summary>
''' A DataGridView subclass that only calls InitializeComponent in its constructor.
''' </summary>
Public Class BRIVIVIADatagridPrueba
    Inherits DataGridView

    Public Sub New()
        InitializeComponent()

    End Sub
End Class
