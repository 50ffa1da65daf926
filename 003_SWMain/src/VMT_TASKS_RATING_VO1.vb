''' <summary>Task types of an owner and depot with their rating and the number of tasks.</summary>
Public Class VMT_TASKS_RATING_VO1
    Public Property TTT_ID As Long
    Public Property TTT_NAME As String
    Public Property ODP_OWNER_ID As Long
    Public Property ODP_DEPOT_ID As Long
    Public Property TTE_RATING As Nullable(Of Decimal)
    Public Property RTYP_COLOR_ARGB As String
    Public Property QTY_TASKS As Integer
End Class
