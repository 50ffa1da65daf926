''' <summary>
''' Flat property record that pairs LOG_* fields with USR_* fields, with no logic.
''' </summary>
Public Class VRP_CONNECTED_USERS_VO2
    Public Property LOG_ID As Long
    Public Property LOG_OWNER_ID As Long
    Public Property LOG_DEPOT_ID As Long
    Public Property LOG_DATE As Date
    Public Property LOG_LOG_TYPE As String

    Public Property USR_ID As Long
    Public Property USR_NAME As String
    Public Property USR_DESCRIPTION As String
    ''' <summary>
    ''' Nullable, so a missing quantity is Nothing, not 0.
    ''' </summary>
    Public Property QTY_TASKS As Nullable(Of Decimal)
End Class
