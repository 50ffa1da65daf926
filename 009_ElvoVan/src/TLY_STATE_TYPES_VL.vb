''' <summary>
''' Pairs a string code with its description text.
''' </summary>
Public Class TLY_STATE_TYPES_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String

End Class
