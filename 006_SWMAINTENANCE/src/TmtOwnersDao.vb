' Lists owners that are not deleted, optionally only those in one state and only those linked to a
' depot in the owner-depot table, sorted by name regardless of letter case.
Imports System.Data.Entity

Public Class TmtOwnersDao

    Dim Context As MaintenanceContext

    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub
    Public Function GetListByDepot(DepotId As Long, Optional State As String = Nothing) As List(Of TMT_OWNERS)
        Try
            Dim q As IQueryable(Of TMT_OWNERS)

            q = Context.TMT_OWNERS.Where(Function(o) o.OWN_DELETED = "N" _
                                        AndAlso (o.OWN_STATE = State Or State = Nothing) _
                                        AndAlso (DepotId = Nothing Or Context.TMT_OWNER_DEPOTS.Any(Function(odp) odp.ODP_OWNER_ID = o.OWN_ID AndAlso odp.ODP_DEPOT_ID = DepotId)))

            q = q.OrderBy(Function(o) o.OWN_NAME.ToLower)

            q = q.Select(Function(o) o)

            Return q.ToList

        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
