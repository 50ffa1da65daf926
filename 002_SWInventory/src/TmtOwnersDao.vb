' Reads non-deleted owners (OWN_DELETED "N") through the injected inventory context, optionally
' narrowed by depot, state, UID or name, and returns them sorted by lower-cased name. Each method
' builds one LINQ to Entities query and runs it immediately with ToList.
Imports System.Data.Entity
Public Class TmtOwnersDao

    Private Context As ContextInventory

    Public Sub New(Context As ContextInventory)
        Me.Context = Context
    End Sub

    Public Function GetListByDepot(DepotId As Long, Optional State As String = Nothing) As List(Of TMT_OWNERS)

        Try
            ' For a Long, DepotId = Nothing is true when DepotId is 0, so passing 0 returns owners
            ' from every depot. Otherwise an owner matches if any TMT_OWNER_DEPOTS row links it to
            ' that depot.
            Dim ListResult = (From o In Context.TMT_OWNERS Where o.OWN_DELETED = "N" AndAlso (o.OWN_STATE = State Or State = Nothing) AndAlso
                              (DepotId = Nothing Or Context.TMT_OWNER_DEPOTS.Any(Function(odp) odp.ODP_OWNER_ID = o.OWN_ID AndAlso odp.ODP_DEPOT_ID = DepotId))
                              Order By o.OWN_NAME.ToLower Select o).ToList
            Return ListResult

        Catch ex As Exception

            Throw ex

        End Try

    End Function

    Public Function FindOwner(DepotId As Long, Optional Uid As String = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing) As List(Of TMT_OWNERS)

        Try

            ' The join yields one row per owner-depot link, so an owner linked to several depots
            ' can appear more than once when DepotId is 0. Uid and Name match as case-insensitive
            ' substrings, and passing Nothing for either skips that filter.
            Dim ListResult = (From own In Context.TMT_OWNERS Join odp In Context.TMT_OWNER_DEPOTS On own.OWN_ID Equals odp.ODP_OWNER_ID
                             Where own.OWN_DELETED = "N" And (odp.ODP_DEPOT_ID = DepotId Or DepotId = Nothing) And
                            (own.OWN_UID.ToLower.Contains(Uid.ToLower) Or Uid Is Nothing) And
                            (own.OWN_NAME.ToLower.Contains(Name.ToLower) Or Name Is Nothing) And (own.OWN_STATE = State Or State = Nothing) Order By own.OWN_NAME.ToLower Select own).ToList

            Return ListResult

        Catch ex As Exception

            Throw

        End Try

    End Function


End Class
