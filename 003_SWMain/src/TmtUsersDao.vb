Public Class TmtUsersDao
    Private Context As ContextMain

    Sub New(Context As ContextMain)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Opens the session in the database (PK_SECURE_SP_LOGIN, password as its SHA1). Any answer
    ''' other than EXIT_SUCCESS is thrown as the message to show.
    ''' </summary>
    Public Function Login(ByVal p_USERNAME As String, ByVal p_PASSWORD As String, ByVal p_OWNER_ID As Decimal?, ByVal p_DEPOT_ID As Decimal?, ByVal p_TERMINAL As String, ByVal p_APPTYPE As String, ByVal p_APPVERSION As String) As Boolean
        Dim msg = New ObjectParameter("p_MSG", GetType(String))
        Dim usrId = New ObjectParameter("p_USR_ID", GetType(Decimal))
        Dim dt = New ObjectParameter("p_DATE", GetType(Date))
        Dim resources = New ObjectParameter("p_RESOURCES", GetType(String))
        Dim messages = New ObjectParameter("p_MESSAGES", GetType(String))
        Context.PK_SECURE_SP_LOGIN(p_USERNAME, p_PASSWORD, p_OWNER_ID, p_DEPOT_ID, p_TERMINAL, p_APPTYPE, p_APPVERSION, msg, usrId, dt, resources, messages)
        If msg.Value <> "EXIT_SUCCESS" Then
            Throw New Exception(msg.Value)
        End If
        Return True
    End Function

    Public Function GetUser(ByVal User As String) As TSC_USERS
        Return (From u In Context.TSC_USERS Where u.USR_NAME = User And u.USR_DELETED = "N").FirstOrDefault()
    End Function

    ''' <summary>
    ''' Changes the password through PK_MAINTENANCE_SP_SET_USER_PASSOWRD; a refusal is thrown with
    ''' the procedure's message.
    ''' </summary>
    Public Function SP_SET_USER_PASSWORD(ByVal p_USR_ID As Integer, ByVal p_OLD_PASS As String, ByVal p_NEW_PASS As String, ByVal p_USERNAME As String) As Boolean
        Dim msg = New ObjectParameter("p_MSG", GetType(String))
        Context.PK_MAINTENANCE_SP_SET_USER_PASSOWRD(p_USR_ID, p_OLD_PASS, p_NEW_PASS, p_USERNAME, msg)
        If msg.Value <> "EXIT_SUCCESS" Then
            Throw New Exception(msg.Value)
        End If
        Return True
    End Function
End Class
