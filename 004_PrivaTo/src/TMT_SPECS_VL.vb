''' <summary>
''' list item TMT_SPECS_VL of the maintenance model.
''' </summary>
Public Class TMT_SPECS_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
