' Wraps one OracleConnection per instance and runs each query or procedure call on a fresh
' OracleCommand. The connection is opened only when it is closed, and a Finally block closes it
' again whether or not the call fails. Parameters are attached only for stored procedures, so text
' commands must carry their values inside the SQL. The command created by the constructor is kept
' only to expose ParameterCollection, which callers fill before calling Fill.
Imports Oracle.DataAccess.Client

Public Class BRIVIVIADataAccess
    Private _ConnectionString As String = String.Empty
    Private _Connection As OracleConnection = Nothing
    Private _DataAdapter As OracleDataAdapter = Nothing
    Private _Command As OracleCommand = Nothing
    Private _ParameterCollection As OracleParameterCollection = Nothing

    ReadOnly Property ConnectionString As String
        Get
            Return _ConnectionString
        End Get
    End Property
    Property Connection As OracleConnection
        Get
            Return _Connection
        End Get
        Set(value As OracleConnection)
            _Connection = value
        End Set
    End Property
    ReadOnly Property DataAdapter As OracleDataAdapter
        Get
            Return _DataAdapter
        End Get
    End Property
    ReadOnly Property Command As OracleCommand
        Get
            Return _Command
        End Get
    End Property
    ReadOnly Property ParameterCollection As OracleParameterCollection
        Get
            Return _ParameterCollection
        End Get
    End Property

#Region "Constructor"
    ''' <summary>
    ''' Builds the connection without opening it; OpenConnection opens it on each call.
    ''' </summary>
    Sub New(ConnectionString As String)
        _ConnectionString = ConnectionString
        _Connection = New OracleConnection(Me.ConnectionString)
        _Command = New OracleCommand
        ' ParameterCollection stays tied to this first command for the life of the instance, even
        ' after Fill and ExecuteNonQuery replace _Command.
        _ParameterCollection = _Command.Parameters
    End Sub
#End Region

#Region "Metodos"
    ''' <summary>
    ''' Loads the query or procedure result into the caller's DataTable; any previous adapter is
    ''' disposed and replaced, so only the latest one stays referenced.
    ''' </summary>
    Public Sub Fill(Sql As String, CommandType As CommandType, ByRef DataTable As DataTable, Optional Parameters As OracleParameterCollection = Nothing)
        Try
            ReleaseCommand()
            _Command = New OracleCommand
            OpenConnection()
            Command.CommandText = Sql
            Command.CommandType = CommandType
            Command.Connection = Connection
            ' For CommandType.Text the Parameters argument is ignored, even when it has entries.
            If Command.CommandType = System.Data.CommandType.StoredProcedure Then
                If Parameters IsNot Nothing AndAlso Parameters.Count > 0 Then
                    For Each Parameter As OracleParameter In Parameters
                        Command.Parameters.Add(Parameter)
                    Next
                End If
            End If

            If _DataAdapter IsNot Nothing Then
                _DataAdapter.Dispose()
            End If
            _DataAdapter = New OracleDataAdapter(Command)
            DataAdapter.Fill(DataTable)
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on error, so a failed query does not leave the connection open.
            CloseConnection()
        End Try
    End Sub

    ''' <summary>
    ''' Executes a statement or procedure without reading rows; output values land in the caller's
    ''' parameter objects, which the caller reads after return, as UpdateUserTask does.
    ''' </summary>
    Public Sub ExecuteNonQuery(Sql As String, CommandType As CommandType, Optional ByRef Parameters As OracleParameter() = Nothing)
        Try
            ReleaseCommand()
            _Command = New OracleCommand
            OpenConnection()
            Command.CommandText = Sql
            Command.CommandType = CommandType
            Command.Connection = Connection
            If Command.CommandType = System.Data.CommandType.StoredProcedure Then
                If Parameters Is Nothing = False Then
                    If Parameters.Count > 0 Then
                        For Each Parameter As OracleParameter In Parameters
                            Command.Parameters.Add(Parameter)
                        Next
                    End If
                End If
            End If
            Command.ExecuteNonQuery()
        Catch ex As Exception
            Throw ex
        Finally
            CloseConnection()
        End Try
    End Sub
    ''' <summary>
    ''' Called before each new command is built; it disposes the command left by the previous Fill
    ''' or ExecuteNonQuery call.
    ''' </summary>
    Private Sub ReleaseCommand()
        ' The constructor's command is kept, since ParameterCollection belongs to it.
        If _Command IsNot Nothing AndAlso _Command.Parameters IsNot _ParameterCollection Then
            _Command.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Only a Closed connection is opened, so calling this while already open does nothing.
    ''' </summary>
    Public Sub OpenConnection()
        Try
            If Connection.State = ConnectionState.Closed Then
                Connection.Open()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Only an Open connection is closed; any other state is left as it is.
    ''' </summary>
    Public Sub CloseConnection()
        Try
            If Connection.State = ConnectionState.Open Then
                Connection.Close()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

End Class
