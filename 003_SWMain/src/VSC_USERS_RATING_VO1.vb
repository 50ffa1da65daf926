''' <summary>Users of an owner and depot with their task rating and their last connection log type.</summary>
Public Class VSC_USERS_RATING_VO1
    Public Property USR_ID As Long
    Public Property USR_NAME As String
    Public Property USR_DESCRIPTION As String
    Public Property OWM_OWNER_ID As Long
    Public Property DPM_DEPOT_ID As Long
    Public Property LOG_LOG_TYPE As String
    Public Property TTE_RATING As Nullable(Of Decimal)
    Public Property RTYP_COLOR_ARGB As String
    Public Property QTY_TASKS As Integer
End Class
