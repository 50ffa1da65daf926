''' <summary>
''' Carries one flat record of settable properties with no logic, putting PTF_, PTA_ and DPT_ fields
''' in one object. PTF_PTFAREA_ID is a non-nullable Int64 that reads zero when never set, while
''' DPT_ID is nullable and may be Nothing.
''' </summary>
Public Class VLY_PLATFORMS_VO1
    Public Property PTF_ID As Int64
    Public Property PTF_CODE As String
    Public Property PTF_BARCODE As String
    Public Property PTF_DESCRIPTION As String
    Public Property PTF_TYPE As String
    Public Property PTF_PTFAREA_ID As Int64
    Public Property PTF_STATE As String
    Public Property PTF_DELETED As String
    Public Property PTA_CODE As String
    Public Property PTA_DESCRIPTION As String
    Public Property PTA_STATE As String
    Public Property PTA_DELETED As String
    Public Property DPT_ID As Nullable(Of Int64)
    Public Property DPT_CODE As String
    Public Property DPT_NAME As String
    Public Property DPT_STATE As String
    Public Property DPT_DELETED As String
End Class
