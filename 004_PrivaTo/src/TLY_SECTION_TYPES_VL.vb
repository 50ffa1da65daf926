''' <summary>
''' Holds a CODE and DESCRIPTION pair with no logic of its own.
''' </summary>
Public Class TLY_SECTION_TYPES_VL
Public Property CODE() As String
Public Property DESCRIPTION() As String
End Class
