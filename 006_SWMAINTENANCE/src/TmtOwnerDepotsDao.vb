' Reads and edits owner-depot link records through a MaintenanceContext supplied by the caller, so
' queries and edits share that context's change tracking. GetList returns links that are not
' deleted, OwnerDepotGetList reads one row of the combined view, and UpdateParameters copies edits
' onto the stored row. Nothing here saves, so the caller must save the context afterwards.
Imports System.Data.Entity

Public Class TmtOwnerDepotsDao

    Dim Context As MaintenanceContext

    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    Public Function GetList(Optional State As String = Nothing) As List(Of TMT_OWNER_DEPOTS)
        Try
            Dim q As IQueryable(Of TMT_OWNER_DEPOTS)

            ' State is matched against the owner's OWN_STATE, not the link's. The owner is loaded
            ' with each link. When State is Nothing, links of any owner state pass.
            q = Context.TMT_OWNER_DEPOTS.Include("TMT_OWNERS").Where(Function(g) g.ODP_DELETED = "N" AndAlso
            (g.TMT_OWNERS.OWN_STATE = State Or State = Nothing))

            Return q.ToList
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Finds the stored row by o.ODP_ID and copies o's values onto it, so o itself need not be
    ''' attached to the context.
    ''' </summary>
    Public Function UpdateParameters(ByRef o As TMT_OWNER_DEPOTS, UName As String) As TMT_OWNER_DEPOTS
        Try
            ' If no row has that ID, Find gives Nothing, and the next line raises an exception
            ' that is rethrown.
            Dim tom = Context.TMT_OWNER_DEPOTS.Find(o.ODP_ID)
            tom.ODP_DEPOT_ID = o.ODP_DEPOT_ID
            tom.ODP_OWNER_ID = o.ODP_OWNER_ID
            tom.ODP_DELETED = o.ODP_DELETED
            tom.ODP_CXS = o.ODP_CXS
            tom.ODP_OTT_ID = o.ODP_OTT_ID
            tom.ODP_ENABLE_CARTONIZACION = o.ODP_ENABLE_CARTONIZACION
            tom.ODP_CARTONIZE_MANUFACTURING = o.ODP_CARTONIZE_MANUFACTURING
            tom.ODP_CARTONIZE_SALES_ORDERS = o.ODP_CARTONIZE_SALES_ORDERS
            tom.ODP_PCL = o.ODP_PCL
            tom.ODP_SKIPTASK_WAIT_MINUTES = o.ODP_SKIPTASK_WAIT_MINUTES
            tom.ODP_PUTAWAY_PREGENERATE = o.ODP_PUTAWAY_PREGENERATE
            tom.ODP_PUTAWAY_REG_INTERVAL = o.ODP_PUTAWAY_REG_INTERVAL
            tom.ODP_PUTAWAY_STRATEGY_ID = o.ODP_PUTAWAY_STRATEGY_ID
            tom.ODP_DELIVERY_STRATEGY_ID = o.ODP_DELIVERY_STRATEGY_ID
            tom.ODP_ENABLE_PICK_CFT = o.ODP_ENABLE_PICK_CFT
            tom.ODP_ENABLE_PALLET_CFT = o.ODP_ENABLE_PALLET_CFT
            tom.ODP_UNDLV_LOCATION_ID = o.ODP_UNDLV_LOCATION_ID
            tom.ODP_UNDLV_LOCATION_TYPE = o.ODP_UNDLV_LOCATION_TYPE
            tom.ODP_INBOUND_PRINT_LPN = o.ODP_INBOUND_PRINT_LPN
            tom.ODP_EXPN_MARGIN = o.ODP_EXPN_MARGIN
            tom.ODP_REPLENISH_TASKS = o.ODP_REPLENISH_TASKS
            tom.ODP_PALLET_STRATEGY_ID = o.ODP_PALLET_STRATEGY_ID
            tom.ODP_CRSDOCK_LOCATION = o.ODP_CRSDOCK_LOCATION
            tom.ODP_CRSDOCK_LOCATION_ID = o.ODP_CRSDOCK_LOCATION_ID
            tom.ODP_CRSDOCK_LOCATION_TYPE = o.ODP_CRSDOCK_LOCATION_TYPE
            tom.ODP_PROCESSORDER_TYPE_ID = o.ODP_PROCESSORDER_TYPE_ID
            tom.ODP_PROCESSSTAGE_TYPE_ID = o.ODP_PROCESSSTAGE_TYPE_ID
            tom.ODP_PROCESSTAGE_TYPE = o.ODP_PROCESSTAGE_TYPE
            tom.ODP_PROCESSTAGE = o.ODP_PROCESSTAGE
            ' The audit fields come from UName and the context's current date, not from o.
            tom.ODP_MODIFIED_BY = UName
            tom.ODP_MODIFIED_ON = GetCurrentDate(Context)
            ' Each call adds one to the stored version, so 3 becomes 4 whatever o holds.
            tom.ODP_VERSION += 1

            Return tom

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Only one row is returned: the first view row matching both IDs, or Nothing when none
    ''' matches.
    ''' </summary>
    Public Function OwnerDepotGetList(OwnerId As Long, DepotId As Long) As VMT_OWNER_DEPOTS_VO1
        Try
            Return Context.VMT_OWNER_DEPOTS_VO1 _
                .Where(Function(o) o.ODP_OWNER_ID = OwnerId And o.ODP_DEPOT_ID = DepotId) _
                .Select(Function(o) o).FirstOrDefault
        Catch ex As Exception
            Throw
        End Try
    End Function
End Class
