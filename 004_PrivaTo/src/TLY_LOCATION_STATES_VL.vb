''' <summary>
''' list item TLY_LOCATION_STATES_VL of the maintenance model.
''' </summary>
Public Class TLY_LOCATION_STATES_VL
    Public Property RLS_CODE As String
    Public Property RLS_NAME As String
End Class
