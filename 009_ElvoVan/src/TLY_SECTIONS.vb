''' <summary>
''' Holds one section of a depot, with its code, order, state and audit fields, plus its lanes,
''' traffic areas and depot.
''' </summary>
Public Class TLY_SECTIONS
    ''' <summary>
    ''' Both collections start as empty HashSets, so items can be added without a Nothing check, and
    ''' adding an item already held leaves the set unchanged.
    ''' </summary>
    Public Sub New()
        Me.TLY_LANES = New HashSet(Of TLY_LANES)()
        Me.TLY_TRAFFIC_AREAS = New HashSet(Of TLY_TRAFFIC_AREAS)()
    End Sub

    Public Property SEC_ID As Long
    Public Property SEC_CODE As String
    Public Property SEC_DESCRIPTION As String
    Public Property SEC_DEPOT_ID As Long
    Public Property SEC_TYPE As String
    Public Property SEC_ORDER As Short
    Public Property SEC_STATE As String
    Public Property SEC_CREATED_BY As String
    Public Property SEC_CREATED_ON As Date
    Public Property SEC_MODIFIED_BY As String
    Public Property SEC_MODIFIED_ON As Date
    Public Property SEC_VERSION As Long
    Public Property SEC_DELETED As String

    Public Overridable Property TLY_LANES As ICollection(Of TLY_LANES)
    Public Overridable Property TMT_DEPOTS As TMT_DEPOTS
    Public Overridable Property TLY_TRAFFIC_AREAS As ICollection(Of TLY_TRAFFIC_AREAS)
End Class
