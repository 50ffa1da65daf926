''' <summary>
''' view VMT_TRUCKERS_VO1 of the maintenance model.
''' </summary>
Public Class VMT_TRUCKERS_VO1
    Public Property CIT_CODE As String
    Public Property CIT_NAME As String
    Public Property CIT_STATE As String
    Public Property COU_CODE As String
    Public Property COU_ID As Nullable(Of Long)
    Public Property COU_NAME As String
    Public Property COU_STATE As String
    Public Property DEP_CODE As String
    Public Property DEP_ID As Nullable(Of Long)
    Public Property DEP_NAME As String
    Public Property DEP_STATE As String
    Public Property TRK_ADDRESS As String
    Public Property TRK_CITY_ID As Long
    Public Property TRK_EMAIL As String
    Public Property TRK_ID As Long
    Public Property TRK_NAME As String
    Public Property TRK_NOTE As String
    ''' <summary>
    ''' Free text, and Util.ValidatePhone accepts "(01) 234 5678" with its 9 digits but rejects a
    ''' lone "+" or any letters, as in "ext 12".
    ''' </summary>
    Public Property TRK_PHONE As String
    Public Property TRK_STATE As String
    Public Property TRK_UID As String
End Class
