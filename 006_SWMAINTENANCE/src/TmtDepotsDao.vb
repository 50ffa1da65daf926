''' <summary>
''' Depots, for the plant and depot pickers of QueryHashTables.
''' </summary>
Public Class TmtDepotsDao
    Private Context As MaintenanceContext
    Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub

    ''' <summary>Depots in the given state (any state when State is Nothing), by name.</summary>
    Public Function GetList(Optional State As String = Nothing) As List(Of TMT_DEPOTS)
        Return (From o In Context.TMT_DEPOTS Where o.DPT_DELETED = "N" AndAlso (State Is Nothing OrElse o.DPT_STATE = State) Order By o.DPT_NAME.ToLower Select o).ToList
    End Function
End Class
