''' <summary>
''' Carries a single MSG_ID value and nothing else.
''' </summary>
Public Class TLY_SECTIONS_V01
    Public Property MSG_ID() As Long
End Class
