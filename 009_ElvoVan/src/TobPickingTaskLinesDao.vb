' Wraps three outbound stored procedures that delete picking lines, each reporting its outcome
' through a "p_Msg" output parameter that becomes an exception unless it reads "EXIT_SUCCESS".
Imports System.Data.Objects

Public Class TobPickingTaskLinesDao
    Private Context As ContextOutbound
    Public Sub New(ByVal Context As ContextOutbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Returns True only on success; any other status is thrown, so callers never receive False.
    ''' </summary>
    Public Function SpDeletePickingLineVld(ByVal PickingLineId As Long) As Boolean
        Try
            ' Output parameter, read back after the call as the procedure's status text.
            Dim OpMsg = New ObjectParameter("p_Msg", "NULL")
            Context.PK_OUTBOUND_SP_DELETE_PICKING_LINE_VLD(PickingLineId, OpMsg)
            If OpMsg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(OpMsg.Value)
            Else
                Return True
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Sub SpDeletePickingLine(ByVal PickingLineId As Long, ByVal User As String)
        Try
            Dim OpMsg = New ObjectParameter("p_Msg", "NULL")
            Context.PK_OUTBOUND_SP_DELETE_PICKING_LINE(PickingLineId, User, OpMsg)
            If OpMsg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(OpMsg.Value)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' All ids travel in the one TplIds string, so the whole set goes through a single procedure
    ''' call with one status message.
    ''' </summary>
    Public Sub SpDeleteManyPickingLine(ByVal TplIds As String, ByVal User As String)
        Try
            Dim OpMsg = New ObjectParameter("p_Msg", "NULL")
            Context.PK_OUTBOUND_SP_DELETE_MANYPICKING_LINE(TplIds, User, OpMsg)
            If OpMsg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(OpMsg.Value)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
End Class
