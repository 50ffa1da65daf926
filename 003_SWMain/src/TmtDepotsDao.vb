''' <summary>
''' Reads non-deleted depots through the ContextMain given at construction, optionally limited to
''' one state.
''' </summary>
Public Class TmtDepotsDao
    Private Context As ContextMain

    Sub New(Context As ContextMain)
        Me.Context = Context
    End Sub

    Public Function GetList(Optional State As String = Nothing) As List(Of TMT_DEPOTS)
        Try
            ' With State left as Nothing every state matches, and lowercasing the name makes the
            ' ordering ignore case.
            Dim q = From o In Context.TMT_DEPOTS
                    Where o.DPT_DELETED = "N" And (o.DPT_STATE = State Or State Is Nothing)
                    Order By o.DPT_NAME.ToLower
            Return q.ToList()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
