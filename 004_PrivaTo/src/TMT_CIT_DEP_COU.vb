''' <summary>
''' Row of TMT_CIT_DEP_COU of the maintenance model.
''' </summary>
Public Class TMT_CIT_DEP_COU
    Public Property CIT_ID As Long
    Public Property CIT_NAME As String
    Public Property DEP_ID As Long
    Public Property DEP_NAME As String
    Public Property COU_ID As Long
    Public Property COU_NAME As String
End Class
