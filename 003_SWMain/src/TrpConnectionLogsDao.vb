Public Class TrpConnectionLogsDao
    Private Context As ContextMain

    Sub New(Context As ContextMain)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Stamps the log with the date and its author and adds it to the context; the caller saves.
    ''' LOG_ID is given by the database.
    ''' </summary>
    Public Function Create(ByRef o As TRP_CONNECTION_LOGS, ByVal UName As String) As TRP_CONNECTION_LOGS
        o.LOG_DATE = Now
        o.LOG_CREATED_BY = UName
        o.LOG_CREATED_ON = o.LOG_DATE
        o.LOG_VERSION = 1
        o.LOG_DELETED = "N"
        Return Context.TRP_CONNECTION_LOGS.Add(o)
    End Function
End Class
