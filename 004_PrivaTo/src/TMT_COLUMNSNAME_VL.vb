''' <summary>
''' list item TMT_COLUMNSNAME_VL of the maintenance model.
''' </summary>
Public Class TMT_COLUMNSNAME_VL
    Public Property COLUMN_NAME As String
End Class
