''' <summary>
''' view VMT_CARRIERS_VO1 of the maintenance model.
''' </summary>
Public Class VMT_CARRIERS_VO1
    Public Property CRR_UID As String
    Public Property CRR_NAME As String
    Public Property CRR_CONTACT As String
    Public Property CIT_NAME As String
    Public Property CRR_ADDRESS As String
    ''' <summary>
    ''' Free text here, and Util.ValidatePhone counts only the digits and wants 7 to 15 of them, so
    ''' "+57 (1) 555-1234" passes with 10.
    ''' </summary>
    Public Property CRR_PHONE As String
    Public Property CRR_EMAIL As String
    Public Property CRR_STATE As String
    Public Property CIT_CODE As String
    Public Property CIT_STATE As String
    Public Property COU_CODE As String
    ''' <summary>
    ''' Nullable, while CRR_CITY_ID is a plain Long, so every carrier row has a city id but the
    ''' country id may be Nothing.
    ''' </summary>
    Public Property COU_ID As Nullable(Of Long)
    Public Property COU_NAME As String
    Public Property COU_STATE As String
    Public Property CRR_ID As Long
    Public Property CRR_CITY_ID As Long
    Public Property CRR_OWNER_ID As Long
    Public Property DEP_CODE As String
    Public Property DEP_ID As Nullable(Of Long)
    Public Property DEP_NAME As String
    Public Property DEP_STATE As String
    Public Property OWN_ADDRESS As String
    Public Property OWN_NAME As String
    Public Property OWN_PCL As String
    Public Property OWN_UID As String
End Class
