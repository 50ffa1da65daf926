''' <summary>
''' Row of TMT_TRAFFIC_CONTROL of the maintenance model.
''' </summary>
Public Class TMT_TRAFFIC_CONTROL
    Public Property TTC_ID As Long
    Public Property TTC_CARRIER_ID As Long
    Public Property TTC_TRUCKER_ID As Long
    Public Property TTC_PLANT_ID As Long
    ''' <summary>
    ''' Only the vehicle type is optional. The carrier, trucker and plant ids are required Longs
    ''' that read 0 when unset.
    ''' </summary>
    Public Property TTC_VEHICLE_TYPE_ID As Nullable(Of Long)
    Public Property TTC_PLATE As String
    Public Property TTC_TRAILER_PLATE As String
    Public Property TTC_CONTAINER As String
    Public Property TTC_DATE As Date
    ''' <summary>
    ''' Check-in and check-out are Nullable(Of Date), so a row can exist with either time unset.
    ''' TTC_DATE is a required Date.
    ''' </summary>
    Public Property TTC_CHECK_IN As Nullable(Of Date)
    Public Property TTC_CHECK_OUT As Nullable(Of Date)
    Public Property TTC_STATE As String
    Public Property TTC_CREATED_BY As String
    Public Property TTC_CREATED_ON As Date
    Public Property TTC_MODIFIED_BY As String
    Public Property TTC_MODIFIED_ON As Date
    Public Property TTC_VERSION As Long
    Public Property TTC_DELETED As String
End Class
