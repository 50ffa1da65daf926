Public Class TlyPlatformsDao
    Private Context As ContextInventory

    Public Sub New(Context As ContextInventory)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The platform of the depot with the given code (case-insensitive), through its platform area.
    ''' </summary>
    Public Function GetByCode(DepotId As Long, Code As String) As TLY_PLATFORMS
        Return (From o In Context.TLY_PLATFORMS
                Join pta In Context.TLY_PLATFORMS_AREAS On pta.PTA_ID Equals o.PTF_PTFAREA_ID
                Where o.PTF_CODE.ToUpper() = Code.ToUpper() AndAlso o.PTF_DELETED = "N" AndAlso pta.PTA_DEPOT_ID = DepotId
                Select o).FirstOrDefault()
    End Function
End Class
