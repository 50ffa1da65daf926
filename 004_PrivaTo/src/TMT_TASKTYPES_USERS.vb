''' <summary>
''' Row of TMT_TASKTYPES_USERS of the maintenance model.
''' </summary>
Public Class TMT_TASKTYPES_USERS
    Public Property TTU_CREATED_BY As String
    Public Property TTU_CREATED_ON As Date
    Public Property TTU_DELETED As String
    Public Property TTU_DEPOT_ID As Long
    Public Property TTU_ID As Long
    Public Property TTU_MODIFIED_BY As String
    Public Property TTU_MODIFIED_ON As Date
    Public Property TTU_OWNER_ID As Long
    Public Property TTU_TASKTYPE_ID As Long
    Public Property TTU_USER_ID As Long
    Public Property TTU_VERSION As Long
    ''' <summary>
    ''' TTU_WEIGHT is a Decimal and TTU_WEIGHTING is a Long. They are separate values, and this
    ''' class does not derive one from the other.
    ''' </summary>
    Public Property TTU_WEIGHT As Decimal
    Public Property TTU_WEIGHTING As Long
End Class
