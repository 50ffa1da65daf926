''' <summary>
''' Builds the LPN type choices for a list from the context's TIN_LPN_TYPES set.
''' </summary>
Public Class TinLpnTypesDao
    Private Context As ContextInventory

    Public Sub New(Context As ContextInventory)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The active LPN types as list values, sorted by description.
    ''' </summary>
    Public Function GetList() As List(Of TIN_LPN_TYPES_VL)
        ' The query projects to an anonymous pair and ToList runs it, so the TIN_LPN_TYPES_VL
        ' objects are built in memory after the database has filtered and sorted.
        Return (From o In Context.TIN_LPN_TYPES
                Where o.LPT_DELETED = "N" AndAlso o.LPT_STATE = "A"
                Order By o.LPT_DESCRIPTION
                Select New With {o.LPT_CODE, o.LPT_DESCRIPTION}).ToList _
               .Select(Function(o) New TIN_LPN_TYPES_VL With {.LPT_CODE = o.LPT_CODE, .LPT_DESCRIPTION = o.LPT_DESCRIPTION}).ToList
    End Function
End Class
