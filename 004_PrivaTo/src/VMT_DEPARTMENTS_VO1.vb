''' <summary>
''' view VMT_DEPARTMENTS_VO1 of the maintenance model.
''' </summary>
Public Class VMT_DEPARTMENTS_VO1
    Public Property DEP_ID As Long
    Public Property DEP_CODE As String
    Public Property DEP_NAME As String
    Public Property DEP_STATE As String
    Public Property DEP_COUNTRY_ID As Long
    Public Property COU_NAME As String
    Public Property COU_STATE As String
End Class
