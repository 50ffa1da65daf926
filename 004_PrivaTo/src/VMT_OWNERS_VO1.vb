''' <summary>
''' view VMT_OWNERS_VO1 of the maintenance model.
''' </summary>
Public Class VMT_OWNERS_VO1
    Public Property CIT_CODE As String
    Public Property CIT_NAME As String
    Public Property CIT_STATE As String
    ''' <summary>
    ''' Nullable, so a row can come with no count at all, and Nothing is not the same as zero when
    ''' the count is shown or summed.
    ''' </summary>
    Public Property COUNT_DEPOTS As Nullable(Of Long)
    Public Property COU_CODE As String
    Public Property COU_ID As Nullable(Of Long)
    Public Property COU_NAME As String
    Public Property COU_STATE As String
    Public Property DEP_CODE As String
    Public Property DEP_ID As Nullable(Of Long)
    Public Property DEP_NAME As String
    Public Property DEP_STATE As String
    Public Property OWN_ADDRESS As String
    Public Property OWN_CITY_ID As Long
    Public Property OWN_CONTACT As String
    Public Property OWN_EMAIL As String
    Public Property OWN_ID As Long
    Public Property OWN_NAME As String
    Public Property OWN_PCL As String
    ''' <summary>
    ''' OWN_PHONE1 and OWN_PHONE2 are free text, and Util.ValidatePhone allows a + only in front, so
    ''' "57+1234567" fails even though it has 9 digits.
    ''' </summary>
    Public Property OWN_PHONE1 As String
    Public Property OWN_PHONE2 As String
    Public Property OWN_STATE As String
    Public Property OWN_UID As String
End Class
