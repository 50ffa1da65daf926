''' <summary>
''' The depots an owner is served in (TMT_OWNER_DEPOTS). An unlinked pair keeps its row, marked
''' deleted, and is revived by Update when linked again. Nothing here saves.
''' </summary>
Public Class TmtOwnerDepotsDao
    Private Context As ContextMaintenance

    Public Sub New(ByVal Context As ContextMaintenance)
        Me.Context = Context
    End Sub

    Public Function GetUID() As Long
        Return Util.GetSequence("TMT_OWNER_DEPOTS_SEQ", Context)
    End Function

    ''' <summary>
    ''' The owner's linked depots with the depot's code, name and state.
    ''' </summary>
    Public Function GetByOwner(ByVal OwnerId As Long) As List(Of TMT_OWNER_DEPOTS_V02)
        Dim query = From od In Context.TMT_OWNER_DEPOTS
                    Join d In Context.TMT_DEPOTS On od.ODP_DEPOT_ID Equals d.DPT_ID
                    Where od.ODP_OWNER_ID = OwnerId AndAlso od.ODP_DELETED = "N"
                    Order By d.DPT_NAME
                    Select od.ODP_ID, od.ODP_OWNER_ID, od.ODP_DEPOT_ID, d.DPT_CODE, d.DPT_NAME, d.DPT_STATE
        Return query.ToList.Select(Function(x) New TMT_OWNER_DEPOTS_V02 With {.ODP_ID = x.ODP_ID, .ODP_OWNER_ID = x.ODP_OWNER_ID, .ODP_DEPOT_ID = x.ODP_DEPOT_ID, .DPT_CODE = x.DPT_CODE, .DPT_NAME = x.DPT_NAME, .DPT_STATE = x.DPT_STATE}).ToList
    End Function

    ''' <summary>
    ''' The row of that owner and depot, deleted or not, or Nothing.
    ''' </summary>
    Public Function GetByOwnerAndDepot(ByVal OwnerId As Long, ByVal DepotId As Long) As TMT_OWNER_DEPOTS
        Return (From o In Context.TMT_OWNER_DEPOTS Where o.ODP_OWNER_ID = OwnerId AndAlso o.ODP_DEPOT_ID = DepotId Select o).FirstOrDefault
    End Function

    Public Function Create(ByRef o As TMT_OWNER_DEPOTS, ByVal UName As String) As TMT_OWNER_DEPOTS
        If o.ODP_ID = 0 Then o.ODP_ID = GetUID()
        o.ODP_CREATED_BY = UName
        o.ODP_CREATED_ON = Util.GetCurrentDate(Context)
        o.ODP_MODIFIED_BY = UName
        o.ODP_MODIFIED_ON = o.ODP_CREATED_ON
        o.ODP_VERSION = 1
        o.ODP_DELETED = "N"
        Context.TMT_OWNER_DEPOTS.Add(o)
        Return o
    End Function

    ''' <summary>
    ''' Links the pair again: the owner, depot, cartonization and PCL flags and the deleted mark
    ''' are taken from o.
    ''' </summary>
    Public Function Update(ByRef o As TMT_OWNER_DEPOTS, ByVal UName As String) As TMT_OWNER_DEPOTS
        Dim Current As TMT_OWNER_DEPOTS = Context.TMT_OWNER_DEPOTS.Find(o.ODP_ID)
        Current.ODP_OWNER_ID = o.ODP_OWNER_ID
        Current.ODP_DEPOT_ID = o.ODP_DEPOT_ID
        Current.ODP_ENABLE_CARTONIZACION = o.ODP_ENABLE_CARTONIZACION
        Current.ODP_PCL = o.ODP_PCL
        Current.ODP_DELETED = o.ODP_DELETED
        Current.ODP_MODIFIED_BY = UName
        Current.ODP_MODIFIED_ON = Util.GetCurrentDate(Context)
        Current.ODP_VERSION += 1
        Return Current
    End Function

    Public Sub Unlink(ByVal OwnerDepotId As Long, ByVal UName As String)
        Dim Current As TMT_OWNER_DEPOTS = Context.TMT_OWNER_DEPOTS.Find(OwnerDepotId)
        If Current Is Nothing Then Exit Sub
        Current.ODP_DELETED = "Y"
        Current.ODP_MODIFIED_BY = UName
        Current.ODP_MODIFIED_ON = Util.GetCurrentDate(Context)
        Current.ODP_VERSION += 1
    End Sub
End Class
