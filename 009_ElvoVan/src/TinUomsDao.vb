''' <summary>Units of measure (TIN_UOMS) through the caller's ContextOutbound.</summary>
Public Class TinUomsDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    ''' <summary>The units of the owner and the shared ones (no owner), active and not deleted.</summary>
    Function GetCList_Mod(OwnerId As Long) As List(Of TIN_UOMS)
        Return Context.TIN_UOMS.Where(Function(u) (u.UOM_OWNER_ID Is Nothing OrElse u.UOM_OWNER_ID = OwnerId) AndAlso u.UOM_DELETED = "N").OrderBy(Function(u) u.UOM_DESCRIPTION).ToList()
    End Function

End Class
