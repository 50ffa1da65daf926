''' <summary>
''' Owners (clients of the warehouse) for the reports.
''' </summary>
Public Class TmtOwnersDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The undeleted owners served in the depot (0 every depot), by uid, name (anywhere in it) and
    ''' state; empty texts are no filter. By name.
    ''' </summary>
    Public Function FindOwner(Optional DepotId As Long = 0, Optional Uid As String = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing) As List(Of TMT_OWNERS)
        Dim AnyUid As Boolean = String.IsNullOrEmpty(Uid), AnyName As Boolean = String.IsNullOrEmpty(Name), AnyState As Boolean = String.IsNullOrEmpty(State)
        Dim NameUp As String = If(Name, "").ToUpper()
        Return (From o In Context.TMT_OWNERS
                Where o.OWN_DELETED = "N" AndAlso (AnyUid OrElse o.OWN_UID = Uid) AndAlso (AnyName OrElse o.OWN_NAME.ToUpper().IndexOf(NameUp) >= 0) _
                    AndAlso (AnyState OrElse o.OWN_STATE = State) _
                    AndAlso (DepotId = 0 OrElse Context.TMT_OWNER_DEPOTS.Any(Function(d) d.ODP_OWNER_ID = o.OWN_ID AndAlso d.ODP_DEPOT_ID = DepotId AndAlso d.ODP_DELETED = "N"))
                Order By o.OWN_NAME
                Select o).ToList()
    End Function
End Class
