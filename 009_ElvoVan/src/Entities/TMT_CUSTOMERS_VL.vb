''' <summary>The customers, for combo boxes.</summary>
Partial Public Class TMT_CUSTOMERS_VL
    Public Property CST_ID As Long
    Public Property CST_NAME As String
End Class
