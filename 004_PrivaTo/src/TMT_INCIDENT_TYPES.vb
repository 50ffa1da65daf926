''' <summary>
''' Row of TMT_INCIDENT_TYPES of the maintenance model.
''' </summary>
Public Class TMT_INCIDENT_TYPES
    Public Property TIT_DEPOT_ID As Long
    Public Property TIT_ID As Long
    Public Property TIT_NAME As String
    Public Property TIT_OWNER_ID As Long
    ''' <summary>
    ''' Priority is a plain Long, and this class does no range check on it.
    ''' </summary>
    Public Property TIT_PRIORITY As Long
    Public Property TIT_STATE As String
    ''' <summary>
    ''' Long, not Nullable, so an incident type always carries a task type id. When unset it reads
    ''' 0.
    ''' </summary>
    Public Property TIT_TASKTYPE_ID As Long
    Public Property TIT_CREATED_BY As String
    Public Property TIT_CREATED_ON As Date
    Public Property TIT_MODIFIED_BY As String
    Public Property TIT_MODIFIED_ON As Date
    Public Property TIT_VERSION As Long
    Public Property TIT_DELETED As String
End Class
