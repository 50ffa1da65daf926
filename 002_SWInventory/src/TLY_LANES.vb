''' <summary>
''' A lane of a section.
''' </summary>
Public Class TLY_LANES
    Public Property LAN_ID As Long
    Public Property LAN_CODE As String
    Public Property LAN_DESCRIPTION As String
    Public Property LAN_SECTION_ID As Long
    Public Property LAN_STATE As String
    Public Property LAN_DELETED As String
End Class
