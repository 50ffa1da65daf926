''' <summary>
''' Row of TLY_PLATFORMS of the maintenance model.
''' </summary>
Public Class TLY_PLATFORMS
    Public Property PTF_ID As Long
    Public Property PTF_CODE As String
    Public Property PTF_DESCRIPTION As String
    Public Property PTF_TYPE As String
    Public Property PTF_PTFAREA_ID As Long
    Public Property PTF_STATE As String
    Public Property PTF_DELETED As String
    Public Property PTF_DEPOT_ID As Long
End Class
