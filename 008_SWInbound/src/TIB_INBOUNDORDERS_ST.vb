''' <summary>
''' A state an inbound order can be in (code and description).
''' </summary>
Public Class TIB_INBOUNDORDERS_ST
    Public Property TIB_CODE As String
    Public Property TIB_DESCRIPTION As String
End Class
