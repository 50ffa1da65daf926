''' <summary>
''' Stores a CODE and its DESCRIPTION, as a plain data holder.
''' </summary>
Public Class TLY_STATE_TYPES_VL
    Public Property CODE() As String
    Public Property DESCRIPTION() As String
End Class
