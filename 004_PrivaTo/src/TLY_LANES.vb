''' <summary>
''' Row of TLY_LANES of the maintenance model.
''' </summary>
Public Class TLY_LANES
    Public Property LAN_ID As Long
    Public Property LAN_CODE As String
    Public Property LAN_DESCRIPTION As String
    Public Property LAN_SECTION_ID As Long
    Public Property LAN_STATE As String
    Public Property LAN_DELETED As String
    Public Property LAN_CREATED_BY As String
    Public Property LAN_CREATED_ON As Date
    Public Property LAN_MODIFIED_BY As String
    Public Property LAN_MODIFIED_ON As Date
    Public Property LAN_VERSION As Long
    ''' <summary>
    ''' LAN_ORDER is a Long, not a String, so lanes compared on it sort numerically, and it reads 0
    ''' if never assigned.
    ''' </summary>
    Public Property LAN_ORDER As Long
    ''' <summary>
    ''' LAN_TYPE is free text, and nothing in this class limits it to known codes.
    ''' </summary>
    Public Property LAN_TYPE As String
End Class
