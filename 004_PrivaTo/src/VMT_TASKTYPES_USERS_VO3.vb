''' <summary>
''' Holds one record of owner, depot and user IDs with their names, plus three nullable decimal
''' totals that may be left unset.
''' </summary>
Public Class VMT_TASKTYPES_USERS_VO3

    Public Property TTU_OWNER_ID As Long
    Public Property TTU_DEPOT_ID As Long
    Public Property TTU_USER_ID As Long
    Public Property OWN_NAME As String
    Public Property DPT_NAME As String
    Public Property USR_NAME As String
    Public Property TOTAL_WEIGHT As Decimal?
    Public Property TOTAL_WEIGHTING As Decimal?
    Public Property TOTAL_TASKTYPE_ID As Decimal?

End Class
