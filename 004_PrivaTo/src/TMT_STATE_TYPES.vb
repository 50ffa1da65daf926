''' <summary>
''' Row of TMT_STATE_TYPES of the maintenance model.
''' </summary>
Public Class TMT_STATE_TYPES
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
