' Reads and maintains rows of TRP_VERSION_CONTROL. The lookup and validation methods go through
' the shared ContextMain: one returns the repository URL for the running UI version, and the other
' runs the version-check procedure and turns any non-success message into an exception.
' UpdateVersion bypasses the context entirely. For each checked row of a DataTable, it opens a
' separate Oracle connection described by that row, rewrites repository URLs for UI and/or RF
' entries, and can optionally insert a new version row.
Imports Oracle.DataAccess.Client
Public Class TrpVersionControlDao

    ''' <summary>
    ''' Supplied by the caller and never disposed here, so its lifetime belongs to the caller.
    ''' </summary>
    Private Context As ContextMain
    Public Sub New(Context As ContextMain)
        Me.Context = Context
    End Sub

    Public Function GetCurrentRepositoyUrl() As String
        Try
            Dim lst = (From o In Context.TRP_VERSION_CONTROL
                       Where o.VCT_DELETED = "N" AndAlso o.VCT_APP_VERSION = Application.ProductVersion AndAlso o.VCT_TYPE = "UI"
                       Select o.VCT_REPOSITORY_URL).FirstOrDefault()
            Return lst
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function ValidateVersion(ByVal AppVersion As String, ByVal Type As String) As Boolean

        Try

            ' Seeding the output parameter with a string value fixes its type as String before the
            ' procedure overwrites it with the result message.
            Dim rs = New ObjectParameter("p_MSG", "RT")

            Context.PK_MAINTENANCE_SP_LOGIN_VERSION_VLD(AppVersion, Type, rs)

            ' Any message other than "EXIT_SUCCESS" becomes the exception text. As a result, the
            ' method either returns True or throws, and never returns False.
            If rs.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(rs.Value)
            End If

            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' dt must contain the columns Check, NodePort, NodeHost, NodeServiceName, NodeUserName,
    ''' NodePassword, NodeUrl, NodeDirectory, NodeUrlMobile and NodeDirectoryMobile. The New flags
    ''' only take effect when the matching chk flag is also True.
    ''' </summary>
    Public Sub UpdateVersion(ByVal VersionDesktop As String, ByVal VersionRF As String, chkDesktop As Boolean, chkRf As Boolean, dt As DataTable, NewVersionDesktop As Boolean, NewVersionRF As Boolean)
        Try
            Dim connection As New OracleConnection()
            Dim command As OracleCommand = Nothing
            Dim stm As String = String.Empty
            Dim Port As String = String.Empty
            Dim Host As String = String.Empty
            Dim Db As String = String.Empty
            Dim User As String = String.Empty
            Dim Pwd As String = String.Empty

            ' Only rows whose Check column is true are processed. If no row is checked, no
            ' connection is opened.
            For Each fy As DataRow In dt.Select("Check=true", "")


                Port = fy("NodePort")
                Host = fy("NodeHost")
                Db = fy("NodeServiceName")
                User = fy("NodeUserName")
                Pwd = fy("NodePassword")

                connection = New OracleConnection("Data Source=(DESCRIPTION=(ADDRESS_LIST=(ADDRESS=(PROTOCOL=TCP)(HOST=" & Host & ")(PORT=" & Port & ")))(CONNECT_DATA=(SERVER=DEDICATED)(SERVICE_NAME=" & Db & ")));User Id=" & User & ";Password=" & Pwd & ";")
                Try
                    ' No transaction is started, so if a later node fails, the statements already
                    ' executed on earlier nodes stay applied, and the exception ends the loop.
                    connection.Open()

                    '' Actualiza la url en versiones nuevas 
                    If chkDesktop Then
                        ' This UPDATE has no version filter, so it sets the URL on every UI row in
                        ' that node's table.
                        stm = "UPDATE TRP_VERSION_CONTROL SET VCT_REPOSITORY_URL = :p_url WHERE VCT_TYPE = 'UI' "
                        command = New OracleCommand(stm, connection)
                        ' The URL is NodeUrl plus NodeDirectory, trimmed, followed by "/" +
                        ' version + "/". For example, "U", "D" and "2.0" give "UD/2.0/".
                        command.Parameters.Add(New OracleParameter("p_url", fy.Item("NodeUrl").ToString.Trim + fy.Item("NodeDirectory").ToString.Trim + "/" + VersionDesktop + "/"))
                        command.ExecuteNonQuery()
                        command.Dispose()


                        'ACTUALIZA LAS VERSIONES NUEVAS DESDE LA BANDERA 
                        If NewVersionDesktop Then
                            ' The new id is computed as MAX(VCT_ID)+1 inside the statement.
                            ' VCT_DELETED is set to 'N' so that GetCurrentRepositoyUrl can find
                            ' the row.
                            stm = "INSERT INTO TRP_VERSION_CONTROL (VCT_ID,VCT_TYPE,VCT_APP_VERSION,VCT_ENABLED,VCT_REPOSITORY_URL,VCT_CREATED_BY,VCT_CREATED_ON,VCT_MODIED_BY,VCT_MODIFIED_ON,VCT_DELETED,VCT_VERSION) " +
                         "VALUES ((SELECT MAX(VCT_ID)+1 FROM TRP_VERSION_CONTROL),'UI',:p_version,'Y',:p_url,'admin',(SELECT sysdate FROM dual),'admin',(SELECT sysdate FROM dual),'N',1 )"
                            command = New OracleCommand(stm, connection)
                            command.Parameters.Add(New OracleParameter("p_version", VersionDesktop))
                            command.Parameters.Add(New OracleParameter("p_url", fy.Item("NodeUrl").ToString.Trim + fy.Item("NodeDirectory").ToString.Trim + "/" + VersionDesktop + "/"))
                            command.ExecuteNonQuery()
                            command.Dispose()
                        End If

                    End If


                    ' Mirrors the desktop branch for RF rows, building the URL from the mobile URL
                    ' and directory columns.
                    If chkRf Then
                        stm = "UPDATE TRP_VERSION_CONTROL SET VCT_REPOSITORY_URL = :p_url WHERE VCT_TYPE = 'RF' "
                        command = New OracleCommand(stm, connection)
                        command.Parameters.Add(New OracleParameter("p_url", fy.Item("NodeUrlMobile").ToString.Trim + fy.Item("NodeDirectoryMobile").ToString.Trim + "/" + VersionRF + "/"))
                        command.ExecuteNonQuery()
                        command.Dispose()
                        'ACTUALIZA LAS VERSIONES NUEVAS DESDE LA BANDERA 
                        If NewVersionRF Then

                            stm = "INSERT INTO TRP_VERSION_CONTROL (VCT_ID,VCT_TYPE,VCT_APP_VERSION,VCT_ENABLED,VCT_REPOSITORY_URL,VCT_CREATED_BY,VCT_CREATED_ON,VCT_MODIED_BY,VCT_MODIFIED_ON,VCT_DELETED,VCT_VERSION) " +
                             "VALUES ((SELECT MAX(VCT_ID)+1 FROM TRP_VERSION_CONTROL),'RF',:p_version,'Y',:p_url,'admin',(SELECT sysdate FROM dual),'admin',(SELECT sysdate FROM dual),'N',1 )"
                            command = New OracleCommand(stm, connection)
                            command.Parameters.Add(New OracleParameter("p_version", VersionRF))
                            command.Parameters.Add(New OracleParameter("p_url", fy.Item("NodeUrlMobile").ToString.Trim + fy.Item("NodeDirectoryMobile").ToString.Trim + "/" + VersionRF + "/"))
                            command.ExecuteNonQuery()
                            command.Dispose()
                        End If
                    End If


                Finally
                    ' Runs even when a statement throws, releasing the last command and this
                    ' node's connection before the exception leaves the loop.
                    If command IsNot Nothing Then command.Dispose()
                    connection.Dispose()
                End Try
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
