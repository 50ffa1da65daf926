''' <summary>
''' A traffic area of a section.
''' </summary>
Public Class TLY_TRAFFIC_AREAS
    Public Property TRA_ID As Long
    Public Property TRA_CODE As String
    Public Property TRA_DESCRIPTION As String
    Public Property TRA_SECTION_ID As Long
    Public Property TRA_STATE As String
    Public Property TRA_DELETED As String
End Class
