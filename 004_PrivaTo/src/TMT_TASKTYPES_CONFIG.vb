''' <summary>
''' Row of TMT_TASKTYPES_CONFIG of the maintenance model.
''' </summary>
Public Class TMT_TASKTYPES_CONFIG
    Public Property TTC_ID As Long
    Public Property TTC_TASKTYPE_ID As Long
    Public Property TTC_OWNER_ID As Long
    Public Property TTC_DEPOT_ID As Long
    ''' <summary>
    ''' TTC_TASKS_QTY is a plain Long. This class sets no lower bound, so zero or negative values
    ''' are not rejected here.
    ''' </summary>
    Public Property TTC_TASKS_QTY As Long
    Public Property TTC_CREATED_BY As String
    Public Property TTC_CREATED_ON As Date
    Public Property TTC_MODIFIED_BY As String
    Public Property TTC_MODIFIED_ON As Date
    Public Property TTC_VERSION As Long
    Public Property TTC_DELETED As String
End Class
