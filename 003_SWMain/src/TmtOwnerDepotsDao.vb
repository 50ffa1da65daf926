Imports System.Data.Objects.SqlClient
Public Class TmtOwnerDepotsDao

    Private Context As ContextMain

    Sub New(Context As ContextMain)
        Me.Context = Context
    End Sub


    Public Function GetList(Optional State As String = Nothing) As List(Of TMT_OWNER_DEPOTS)
        Try
            ' Include loads each link's owner, and the state filter tests that owner's OWN_STATE;
            ' with State as Nothing all non-deleted links are returned, in no set order.
            Dim q = From g In Context.TMT_OWNER_DEPOTS.Include("TMT_OWNERS")
                    Where g.ODP_DELETED = "N" And (g.TMT_OWNERS.OWN_STATE = State Or State Is Nothing)
            Return q.ToList()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
