''' <summary>
''' view VMT_TASKTYPES_CONFIG_VO1 of the maintenance model.
''' </summary>
Public Class VMT_TASKTYPES_CONFIG_VO1
    Public Property TTC_ID As Long
    Public Property TTC_TASKTYPE_ID As Long
    Public Property TTC_OWNER_ID As Long
    Public Property TTC_DEPOT_ID As Long
    Public Property TTC_TASKS_QTY As Long
    Public Property TTC_CREATED_BY As String
    ''' <summary>
    ''' DateTime and not nullable, so a new instance holds DateTime.MinValue until set. There is a
    ''' TTC_MODIFIED_BY but no matching modified-on property.
    ''' </summary>
    Public Property TTC_CREATED_ON As DateTime
    Public Property TTC_MODIFIED_BY As String
    ''' <summary>
    ''' Decimal rather than an integer type, so a value such as 1.5 keeps its fraction.
    ''' </summary>
    Public Property TTC_VERSION As Decimal
    Public Property TTC_DELETED As String
    Public Property OWN_UID As String
    Public Property OWN_NAME As String
    Public Property OWN_STATE As String
    Public Property OWN_DELETED As String
    Public Property OWN_PCL As String
    ''' <summary>
    ''' Nullable, whereas TTC_DEPOT_ID is not.
    ''' </summary>
    Public Property DPT_ID As Nullable(Of Long)
    Public Property DPT_CODE As String
    Public Property DPT_NAME As String
    Public Property DPT_STATE As String
    Public Property DPT_DELETED As String
    Public Property TTT_CODE As String
    Public Property TTT_NAME As String
    Public Property TTT_STATE As String
    Public Property TTT_DELETED As String
End Class
