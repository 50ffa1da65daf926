''' <summary>
''' A DataGridView subclass whose paint override only hands painting to the base grid.
''' </summary>
Public Class BRIVIVIACustomControl1
    Inherits DataGridView

    Public Sub New()
        InitializeComponent()


    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)


        MyBase.OnPaint(e)


    End Sub

End Class
