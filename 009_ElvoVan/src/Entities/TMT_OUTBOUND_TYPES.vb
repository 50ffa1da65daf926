''' <summary>Table TMT_OUTBOUND_TYPES of ContextOutbound; columns as in 004_PrivaTo/src/TMT_OUTBOUND_TYPES.vb.</summary>
Partial Public Class TMT_OUTBOUND_TYPES
    Public Property OBT_ID As Long
    Public Property OBT_CODE As String
    Public Property OBT_CODE2 As String
    Public Property OBT_DESCRIPTION As String
    Public Property OBT_STATE As String
    ''' <summary>
    ''' OBT_OWNER_ID and OBT_DEPOT_ID are nullable, unlike the plain Long owner and depot of
    ''' TMT_VEHICLE_TYPES.
    ''' </summary>
    Public Property OBT_OWNER_ID As Nullable(Of Long)
    Public Property OBT_DEPOT_ID As Nullable(Of Long)
End Class
