''' <summary>
''' A supplier with the names of its city and owner.
''' </summary>
Public Class VMT_PROVIDERS_VO1
    Public Property PRV_ID As Long
    Public Property PRV_OWNER_ID As Long?
    Public Property PRV_UID As String
    Public Property PRV_NAME As String
    Public Property PRV_CONTACT As String
    Public Property PRV_CITY_ID As Long?
    Public Property PRV_ADDRESS As String
    Public Property PRV_PHONE1 As String
    Public Property PRV_EMAIL As String
    Public Property PRV_STATE As String
    Public Property PRV_DELETED As String
    Public Property CIT_NAME As String
    Public Property OWN_NAME As String
End Class
