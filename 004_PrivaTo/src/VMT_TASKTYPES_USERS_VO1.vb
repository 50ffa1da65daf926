''' <summary>
''' view VMT_TASKTYPES_USERS_VO1 of the maintenance model.
''' </summary>
Public Class VMT_TASKTYPES_USERS_VO1
    Public Property TTT_NAME As String
    Public Property TTT_STATE As String
    Public Property TTU_DELETED As String
    Public Property TTU_DEPOT_ID As Long
    Public Property TTU_ID As Long
    Public Property TTU_OWNER_ID As Long
    Public Property TTU_TASKTYPE_ID As Long
    Public Property TTU_USER_ID As Long
    ''' <summary>
    ''' TTU_WEIGHT is a Decimal and TTU_WEIGHTING a Long, and nothing in this class derives one from
    ''' the other.
    ''' </summary>
    Public Property TTU_WEIGHT As Decimal
    Public Property TTU_WEIGHTING As Long
End Class
