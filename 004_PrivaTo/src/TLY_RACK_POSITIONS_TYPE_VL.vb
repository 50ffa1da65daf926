''' <summary>
''' Holds a CODE and DESCRIPTION pair, with no behaviour of its own.
''' </summary>
Public Class TLY_RACK_POSITIONS_TYPE_VL
    Public Property CODE() As String
    Public Property DESCRIPTION() As String
End Class
