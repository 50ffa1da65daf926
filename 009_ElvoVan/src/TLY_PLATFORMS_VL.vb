' Reduced pair of platform ID and description, without the full platform's links.
Partial Public Class TLY_PLATFORMS_VL

    Public Property PTF_ID As Long
    Public Property PTF_DESCRIPTION As String


End Class
