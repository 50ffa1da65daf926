''' <summary>
''' Selection-list entry of TLY_STATE_TYPES: a state code and its shown text.
''' </summary>
Public Class TLY_STATE_TYPES_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
