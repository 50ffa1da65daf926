''' <summary>
''' Holds one vehicle type record keyed by VHT_ID, linked to an owner and depot by both ID and
''' object reference, with audit, version and deletion fields; its traffic control collection starts
''' as an empty HashSet, not Nothing.
''' </summary>
Public Class TMT_VEHICLE_TYPES
    Public Property VHT_ID As Long
    Public Property VHT_OWNER_ID As Long
    Public Property VHT_DEPOT_ID As Long
    Public Property VHT_CODE As String
    Public Property VHT_NAME As String
    Public Property VHT_DESCRIPTION As String
    Public Property VHT_CREATED_BY As String
    Public Property VHT_CREATED_ON As Date
    Public Property VHT_MODIFIED_BY As String
    Public Property VHT_MODIFIED_ON As Date
    Public Property VHT_VERSION As Long
    Public Property VHT_DELETED As String
    Public Overridable Property TMT_TRAFFIC_CONTROL As ICollection(Of TMT_TRAFFIC_CONTROL) = New HashSet(Of TMT_TRAFFIC_CONTROL)
    Public Overridable Property TMT_DEPOTS As TMT_DEPOTS
    Public Overridable Property TMT_OWNERS As TMT_OWNERS
End Class
