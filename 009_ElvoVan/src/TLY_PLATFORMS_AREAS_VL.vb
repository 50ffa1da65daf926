' Reduced pair of area ID and description, with no links or audit fields.
Partial Public Class TLY_PLATFORMS_AREAS_VL

    Public Property PTA_ID As Long
    Public Property PTA_DESCRIPTION As String


End Class
