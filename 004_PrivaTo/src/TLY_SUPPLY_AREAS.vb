''' <summary>
''' Holds one supply area row with RPA_NAME, RPA_CODE, RPA_SECTION_ID, state, audit fields,
''' RPA_VERSION, RPA_DELETED, a String RPA_PARTIAL_ALLOCATED, and an RPA_STRATEGY_ID that may be
''' Nothing. It links to a TLY_SECTIONS parent, a TMT_STRATEGIES reference and a TLY_RACK_POSITIONS
''' collection. The constructor creates only the collection, as an empty HashSet, so both references
''' stay Nothing until assigned.
''' </summary>
Public Class TLY_SUPPLY_AREAS
    Public Property RPA_ID() As Long
    Public Property RPA_NAME() As String
    Public Property RPA_SECTION_ID() As Long
    Public Property RPA_STATE() As String
    Public Property RPA_CREATED_BY() As String
    Public Property RPA_CREATED_ON() As Date
    Public Property RPA_MODIFIED_BY() As String
    Public Property RPA_MODIFIED_ON() As Date
    Public Property RPA_VERSION() As Long
    Public Property RPA_DELETED() As String
    Public Property RPA_CODE() As String
    Public Property RPA_PARTIAL_ALLOCATED() As String
    Public Property RPA_STRATEGY_ID() As System.Nullable(Of Long)

    'Foreign Key
    Public Overridable Property TLY_RACK_POSITIONS() As ICollection(Of TLY_RACK_POSITIONS)
    Public Overridable Property TLY_SECTIONS() As TLY_SECTIONS
    Public Overridable Property TMT_STRATEGIES() As TMT_STRATEGIES
    Public Sub New()
        TLY_RACK_POSITIONS = New HashSet(Of TLY_RACK_POSITIONS)
    End Sub
End Class
