''' <summary>
''' Type of vehicle.
''' </summary>
Public Class TMT_VEHICLE_TYPES
    Public Property VHT_ID As Long
    ''' <summary>
    ''' Owner and depot are both nullable, so a vehicle type need not be tied to either one.
    ''' </summary>
    Public Property VHT_OWNER_ID As Nullable(Of Long)
    Public Property VHT_DEPOT_ID As Nullable(Of Long)
    Public Property VHT_CODE As String
    Public Property VHT_NAME As String
    Public Property VHT_DESCRIPTION As String
    Public Property VHT_DELETED As String
End Class
