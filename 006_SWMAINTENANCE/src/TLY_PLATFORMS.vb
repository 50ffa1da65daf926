''' <summary>
''' Platform (dock) of a depot.
''' </summary>
Public Class TLY_PLATFORMS
    Public Property PTF_ID As Long
    Public Property PTF_DESCRIPTION As String
End Class
