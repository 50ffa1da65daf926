''' <summary>
''' An LPN with its type and state descriptions (view).
''' </summary>
Public Class VIN_LPNS_VO3
    Public Property LPN_ID As Long
    Public Property LPN_CODE As String
    Public Property LPN_TYPE As String
    Public Property LPT_DESCRIPTION As String
    Public Property LPN_STATE As String
    Public Property LPS_DESCRIPTION As String
    Public Property LPN_OWNER_ID As Long
    Public Property LPN_DEPOT_ID As Long
    Public Property LPN_DELETED As String
End Class
