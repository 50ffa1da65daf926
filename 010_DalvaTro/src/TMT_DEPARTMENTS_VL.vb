''' <summary>
''' A list value (drop-down entry) of the reports.
''' </summary>
Public Class TMT_DEPARTMENTS_VL
    Public Property DEP_ID As Long
    Public Property DEP_NAME As String
End Class
