''' <summary>
''' list item TMT_SLOTTING_CLASSIFICATION_VL of the maintenance model.
''' </summary>
Public Class TMT_SLOTTING_CLASSIFICATION_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
