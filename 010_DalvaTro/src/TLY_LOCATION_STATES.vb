''' <summary>
''' ContextReports: a row of table TLY_LOCATION_STATES.
''' </summary>
Public Class TLY_LOCATION_STATES
    Public Property RLS_CODE As String
    Public Property RLS_NAME As String
    Public Property RLS_DELETED As String
End Class
