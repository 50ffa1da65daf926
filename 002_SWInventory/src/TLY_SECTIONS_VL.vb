''' <summary>
''' A section as a list value.
''' </summary>
Public Class TLY_SECTIONS_VL
    Public Property SEC_ID As Long
    Public Property SEC_DESCRIPTION As String
End Class
