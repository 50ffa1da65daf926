''' <summary>
''' Row of TMT_COUNTRIES of the maintenance model.
''' </summary>
Public Class TMT_COUNTRIES
    Public Property COU_ID As Long
    Public Property COU_CODE As String
    Public Property COU_NAME As String
    Public Property COU_STATE As String
    Public Property COU_DELETED As String
End Class
