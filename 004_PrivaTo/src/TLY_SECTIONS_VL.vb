''' <summary>
''' Pairs a SEC_ID with its SEC_DESCRIPTION and holds data only.
''' </summary>
Public Class TLY_SECTIONS_VL
    Public Property SEC_ID() As Long
    Public Property SEC_DESCRIPTION() As String
End Class
