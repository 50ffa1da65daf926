''' <summary>
''' A location state as a list value.
''' </summary>
Public Class TLY_LOCATION_STATES_VL
    Public Property RLS_CODE As String
    Public Property RLS_NAME As String
End Class
