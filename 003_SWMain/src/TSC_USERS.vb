''' <summary>
''' A user row, looked up by USR_NAME among rows with USR_DELETED = "N".
''' </summary>
Public Class TSC_USERS
    Public Property USR_ID As Long
    Public Property USR_NAME As String
    Public Property USR_DESCRIPTION As String
    Public Property USR_DELETED As String
    Public Property USR_PWCHANGE_ON As Nullable(Of Date)
End Class
