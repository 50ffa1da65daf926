''' <summary>Lists the outbound order types (TMT_OUTBOUND_TYPES) of an owner and depot.</summary>
Public Class TmtOutboundTypesDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    Function GetCList(OwnerId As Long, DepotId As Long) As List(Of TMT_OUTBOUND_TYPES_VL)
        ' A type needs both owner and depot to match and state "A", so the same owner's type in
        ' another depot is left out; rows come back as id and description.
        Return Context.TMT_OUTBOUND_TYPES.Where(Function(t) t.OBT_OWNER_ID = OwnerId AndAlso t.OBT_DEPOT_ID = DepotId AndAlso t.OBT_STATE = "A").OrderBy(Function(t) t.OBT_DESCRIPTION).ToList() _
            .Select(Function(t) New TMT_OUTBOUND_TYPES_VL With {.OBT_ID = t.OBT_ID, .OBT_DESCRIPTION = t.OBT_DESCRIPTION}).ToList()
    End Function

End Class
