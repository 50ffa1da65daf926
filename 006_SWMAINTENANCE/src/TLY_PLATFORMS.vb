''' <summary>
''' Platform (dock) of a depot.
''' </summary>
Public Class TLY_PLATFORMS
    Public Property PTF_ID As Long
    Public Property PTF_DEPOT_ID As Long
    Public Property PTF_CODE As String
    Public Property PTF_DESCRIPTION As String
    Public Property PTF_DELETED As String
End Class
