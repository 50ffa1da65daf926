''' <summary>Rating of each task type per owner and depot.</summary>
Public Class VMT_RATING_TASKS_VO1
    Public Property TTT_ID As Long
    Public Property ODP_OWNER_ID As Long
    Public Property ODP_DEPOT_ID As Long
    Public Property TTE_RATING As Nullable(Of Decimal)
End Class
