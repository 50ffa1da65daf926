''' <summary>The dispatch platforms (docks) of an area (TLY_PLATFORMS).</summary>
Public Class TlyPlatformsDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    Function GetCList(AreaId As Long) As List(Of TLY_PLATFORMS_VL)
        ' The area filter, PTF_DELETED = "N" and the description sort run in the database; after
        ' ToList each row is copied in memory to id and description.
        Return Context.TLY_PLATFORMS.Where(Function(p) p.PTF_PTFAREA_ID = AreaId AndAlso p.PTF_DELETED = "N").OrderBy(Function(p) p.PTF_DESCRIPTION).ToList() _
            .Select(Function(p) New TLY_PLATFORMS_VL With {.PTF_ID = p.PTF_ID, .PTF_DESCRIPTION = p.PTF_DESCRIPTION}).ToList()
    End Function

End Class
