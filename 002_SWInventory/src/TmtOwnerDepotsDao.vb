''' <summary>
''' Returns the non-deleted owner depots with their owners loaded through the context given to the
''' constructor.
''' </summary>
Public Class TmtOwnerDepotsDao

    Private Context As ContextInventory

    Public Sub New(ByVal Context As ContextInventory)
        Me.Context = Context
    End Sub

    Public Function GetList(Optional State As String = Nothing) As List(Of TMT_OWNER_DEPOTS)
        Try
            ' When State is given, only depots whose owner's OWN_STATE equals it are kept.
            Dim qry As IQueryable(Of TMT_OWNER_DEPOTS) = Context.TMT_OWNER_DEPOTS.Include("TMT_OWNERS") _
                .Where(Function(g) g.ODP_DELETED = "N" AndAlso
                           (g.TMT_OWNERS.OWN_STATE = State Or State = Nothing))

            Return qry.ToList

        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
