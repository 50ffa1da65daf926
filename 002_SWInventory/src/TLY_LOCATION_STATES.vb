''' <summary>
''' A state a location can be in.
''' </summary>
Public Class TLY_LOCATION_STATES
    Public Property RLS_CODE As String
    Public Property RLS_NAME As String
    Public Property RLS_DELETED As String
End Class
