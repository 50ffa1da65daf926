''' <summary>The dispatch areas of a depot (TLY_PLATFORMS_AREAS).</summary>
Public Class TlyPlatformsAreasDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    Function GetCList(DepotId As Long) As List(Of TLY_PLATFORMS_AREAS_VL)
        ' The first ToList runs the depot and not-deleted filter and the description sort in the
        ' database; Select then copies each row in memory to its id and description only.
        Return Context.TLY_PLATFORMS_AREAS.Where(Function(a) a.PTA_DEPOT_ID = DepotId AndAlso a.PTA_DELETED = "N").OrderBy(Function(a) a.PTA_DESCRIPTION).ToList() _
            .Select(Function(a) New TLY_PLATFORMS_AREAS_VL With {.PTA_ID = a.PTA_ID, .PTA_DESCRIPTION = a.PTA_DESCRIPTION}).ToList()
    End Function

End Class
