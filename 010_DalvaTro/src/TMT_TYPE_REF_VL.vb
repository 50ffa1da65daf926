''' <summary>
''' Plain data holder pairing a code string with its description text.
''' </summary>
Public Class TMT_TYPE_REF_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
