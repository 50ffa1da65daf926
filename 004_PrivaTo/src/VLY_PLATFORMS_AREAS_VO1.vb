''' <summary>
''' Holds one flat record with no logic: PTA_ fields plus DPT_ fields. PTA_DEPOT_ID is a
''' non-nullable Int64, so it reads zero when never set.
''' </summary>
Public Class VLY_PLATFORMS_AREAS_VO1
    Public Property PTA_ID As Int64
    Public Property PTA_CODE As String
    Public Property PTA_DESCRIPTION As String
    Public Property PTA_DEPOT_ID As Int64
    Public Property PTA_STATE As String
    Public Property PTA_DELETED As String
    Public Property DPT_CODE As String
    Public Property DPT_NAME As String
    Public Property DPT_STATE As String
    Public Property DPT_DELETED As String
End Class
