''' <summary>
''' Look-ups by code of the locations (platforms, traffic areas, rack positions) and the lists of
''' location types, outbound task types and process-order types that the owner/depot
''' configuration offers.
''' </summary>
Public Class SearchViewsDao
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    Public Function GetByCodeTlyPlataforms(DepotId As Long, Code As String) As TLY_PLATFORMS
        Return (From o In Context.TLY_PLATFORMS Where o.PTF_DEPOT_ID = DepotId AndAlso o.PTF_CODE = Code AndAlso o.PTF_DELETED = "N" Select o).FirstOrDefault
    End Function

    Public Function GetByCodeTrafficAreas(DepotId As Long, Code As String) As TLY_TRAFFIC_AREAS
        Return (From o In Context.TLY_TRAFFIC_AREAS Where o.TRA_DEPOT_ID = DepotId AndAlso o.TRA_CODE = Code AndAlso o.TRA_DELETED = "N" Select o).FirstOrDefault
    End Function

    Public Function GetByCodeTlyRackPositions(DepotId As Long, Code As String) As VLY_RACK_POSITIONS_VO1
        Return (From o In Context.VLY_RACK_POSITIONS_VO1 Where o.SEC_DEPOT_ID = DepotId AndAlso o.RCP_CODE = Code AndAlso o.RCP_DELETED = "N" Select o).FirstOrDefault
    End Function

    Public Function TlyLocationTypeCmbList() As List(Of TLY_LOCATION_TYPES)
        Return (From o In Context.TLY_LOCATION_TYPES Where o.LCT_DELETED = "N" Order By o.LCT_DESCRIPTION Select o).ToList
    End Function

    Public Function TobGetListTaskTypes() As List(Of TOB_OUTBOUNDTASK_TYPES)
        Return (From o In Context.TOB_OUTBOUNDTASK_TYPES Order By o.OTT_NAME Select o).ToList
    End Function

    ''' <summary>The process-order types of an owner and depot, by name.</summary>
    Public Function TobProcessOrderTypeCmbList(OwnerId As Long, DepotId As Long) As List(Of TOB_PROCESS_ORDER_TYPES)
        Return (From o In Context.TOB_PROCESS_ORDER_TYPES Where o.POT_OWNER_ID = OwnerId AndAlso o.POT_DEPOT_ID = DepotId AndAlso o.POT_DELETED = "N" Order By o.POT_NAME Select o).ToList
    End Function
End Class
