''' <summary>Table TMT_VEHICLE_TYPES of ContextOutbound; columns as in 004_PrivaTo/src/TMT_VEHICLE_TYPES.vb.</summary>
Partial Public Class TMT_VEHICLE_TYPES
    Public Property VHT_ID As Long
    ''' <summary>
    ''' VHT_OWNER_ID and VHT_DEPOT_ID are plain Longs, unlike the nullable owner and depot of
    ''' TMT_OUTBOUND_TYPES, so every vehicle type reads a value, 0 if unset.
    ''' </summary>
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
End Class
