''' <summary>
''' list item TMT_DEPARTMENTS_VL of the maintenance model.
''' </summary>
Public Class TMT_DEPARTMENTS_VL
    Public Property DEP_ID As Long
    Public Property DEP_NAME As String
End Class
