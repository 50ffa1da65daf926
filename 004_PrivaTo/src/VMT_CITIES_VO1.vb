''' <summary>
''' view VMT_CITIES_VO1 of the maintenance model.
''' </summary>
Public Class VMT_CITIES_VO1
    Public Property CIT_ID As Long
    Public Property CIT_CODE As String
    Public Property CIT_NAME As String
    Public Property CIT_ZIP_CODE As String
    Public Property CIT_STATE As String
    Public Property CIT_DEP_ID As Long
    Public Property DEP_NAME As String
    Public Property DEP_STATE As String
    ''' <summary>
    ''' Nullable, unlike CIT_DEP_ID, so a city row always carries a department id while its country
    ''' id may be Nothing.
    ''' </summary>
    Public Property COU_ID As Nullable(Of Long)
    Public Property COU_NAME As String
    Public Property COU_STATE As String
End Class
