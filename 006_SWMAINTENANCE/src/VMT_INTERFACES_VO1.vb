''' <summary>
''' Class with table definitions for Entity Framework integration
'''</summary>
Public Class VMT_INTERFACES_VO1
    Public Property INT_ID As Long
    ''' <summary>
    ''' Owner and depot are kept as plain Long ids, not as linked objects.
    ''' </summary>
    Public Property INT_OWNER_ID As Long
    Public Property INT_DEPOT_ID As Long
    Public Property INT_CODE As String
    Public Property INT_NAME As String

End Class
