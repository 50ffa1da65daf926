''' <summary>
''' Holds one section row with code, description, SEC_DEPOT_ID, SEC_TYPE, state, audit fields,
''' SEC_VERSION and SEC_DELETED, and a SEC_ORDER that may be Nothing. Next to the scalar
''' SEC_DEPOT_ID it keeps a TMT_DEPOTS reference, as well as collections of input areas, lanes,
''' traffic areas and supply areas. The constructor sets all four collections to empty HashSets so
''' they can be added to right away. The TMT_DEPOTS reference stays Nothing until something assigns
''' it.
''' </summary>
Public Class TLY_SECTIONS
    Public Property SEC_ID() As Long
    Public Property SEC_CODE() As String
    Public Property SEC_DESCRIPTION() As String
    Public Property SEC_DEPOT_ID() As Long
    Public Property SEC_TYPE() As String
    Public Property SEC_ORDER() As Nullable(Of Short)
    Public Property SEC_STATE() As String
    Public Property SEC_CREATED_BY() As String
    Public Property SEC_CREATED_ON() As Date
    Public Property SEC_MODIFIED_BY() As String
    Public Property SEC_MODIFIED_ON() As Date
    Public Property SEC_VERSION() As Long
    Public Property SEC_DELETED() As String

    'Foreign Key
    Public Overridable Property TLY_INPUT_AREAS() As ICollection(Of TLY_INPUT_AREAS)
    Public Overridable Property TLY_LANES() As ICollection(Of TLY_LANES)
    Public Overridable Property TLY_TRAFFIC_AREAS() As ICollection(Of TLY_TRAFFIC_AREAS)
    Public Overridable Property TLY_SUPPLY_AREAS() As ICollection(Of TLY_SUPPLY_AREAS)
    Public Overridable Property TMT_DEPOTS() As TMT_DEPOTS
    Public Sub New()
        TLY_INPUT_AREAS = New HashSet(Of TLY_INPUT_AREAS)
        TLY_LANES = New HashSet(Of TLY_LANES)
        TLY_TRAFFIC_AREAS = New HashSet(Of TLY_TRAFFIC_AREAS)
        TLY_SUPPLY_AREAS = New HashSet(Of TLY_SUPPLY_AREAS)
    End Sub
End Class
