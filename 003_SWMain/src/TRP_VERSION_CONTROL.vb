''' <summary>
''' Holds one record as plain auto-implemented properties with no logic or validation, keeping the
''' enabled and deleted flags as strings, and creation and modification details as string and date
''' pairs.
''' </summary>
Public Class TRP_VERSION_CONTROL
    Public Property VCT_ID As Long
    Public Property VCT_TYPE As String
    Public Property VCT_APP_VERSION As String
    Public Property VCT_ENABLED As String
    Public Property VCT_REPOSITORY_URL As String
    Public Property VCT_CREATED_BY As String
    Public Property VCT_CREATED_ON As Date
    Public Property VCT_MODIED_BY As String
    Public Property VCT_MODIFIED_ON As Date
    Public Property VCT_DELETED As String
    ''' <summary>
    ''' Short caps this counter at 32767; larger values overflow.
    ''' </summary>
    Public Property VCT_VERSION As Short
End Class
