''' <summary>
''' Row of TMT_CITIES_V01 of the maintenance model.
''' </summary>
Public Class TMT_CITIES_V01
    Public Property COU_ID As Long
    Public Property COU_NAME As String
    Public Property COU_STATE As String
    Public Property DEP_ID As Long
    Public Property DEP_NAME As String
    Public Property DEP_STATE As String
    Public Property CIT_ID As Long
    Public Property CIT_NAME As String
    Public Property CIT_STATE As String
    Public Property CIT_CODE As String
End Class
