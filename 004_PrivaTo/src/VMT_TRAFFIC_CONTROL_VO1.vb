''' <summary>
''' Plain data holder with no logic, putting one TTC_ record side by side with CRR_, TRK_, PLT_,
''' OWN_ and VHT_ groups of fields. Every state and deleted flag is a string. TTC_CHECK_IN and
''' TTC_CHECK_OUT are nullable dates, so readers must handle Nothing, while TTC_DATE is a plain Date
''' that holds its default value when unset. PLT_ID, CRR_OWNER_ID and VHT_ID are nullable too,
''' unlike the plain Long carrier, trucker and plant IDs on the TTC_ side.
''' </summary>
Public Class VMT_TRAFFIC_CONTROL_VO1

    Public Property TTC_ID As Long
    Public Property TTC_CARRIER_ID As Long
    Public Property TTC_TRUCKER_ID As Long
    Public Property TTC_PLANT_ID As Long
    Public Property TTC_PLATE As String
    Public Property TTC_DATE As Date
    Public Property TTC_CHECK_IN As Date?
    Public Property TTC_CHECK_OUT As Date?
    Public Property TTC_VERSION As Long
    Public Property TTC_STATE As String
    Public Property TTC_DELETED As String
    Public Property TTC_TRAILER_PLATE As String
    Public Property TTC_CONTAINER As String
    Public Property CRR_UID As String
    Public Property CRR_NAME As String
    Public Property CRR_STATE As String
    Public Property CRR_DELETED As String
    Public Property TRK_UID As String
    Public Property TRK_NAME As String
    Public Property TRK_STATE As String
    Public Property TRK_DELETED As String
    Public Property PLT_ID As Nullable(Of Long)
    Public Property PLT_CODE As String
    Public Property PLT_NAME As String
    Public Property PLT_STATE As String
    Public Property PLT_DELETED As String
    Public Property CRR_OWNER_ID As Long?
    Public Property OWN_NAME As String
    Public Property OWN_DELETED As String
    Public Property OWN_UID As String
    Public Property OWN_PCL As String
    Public Property OWN_ADDRESS As String
    Public Property VHT_ID As Long?
    Public Property VHT_NAME As String

End Class
