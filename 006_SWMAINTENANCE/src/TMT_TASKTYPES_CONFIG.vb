''' <summary>
''' Number of tasks of a task type that an owner and depot allow.
''' </summary>
Public Class TMT_TASKTYPES_CONFIG
    Public Property TTC_ID As Long
    Public Property TTC_OWNER_ID As Nullable(Of Long)
    Public Property TTC_DEPOT_ID As Nullable(Of Long)
    Public Property TTC_TASKTYPE_ID As Nullable(Of Long)
    Public Property TTC_TASKS_QTY As Nullable(Of Decimal)
    Public Property TTC_CREATED_BY As String
    Public Property TTC_CREATED_ON As Nullable(Of Date)
    Public Property TTC_MODIFIED_BY As String
    Public Property TTC_MODIFIED_ON As Nullable(Of Date)
    Public Property TTC_VERSION As Long
    Public Property TTC_DELETED As String
End Class
