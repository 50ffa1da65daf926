''' <summary>
''' list item TMT_TABLESNAME_VL of the maintenance model.
''' </summary>
Public Class TMT_TABLESNAME_VL
    Public Property TABLE_NAME As String
End Class
