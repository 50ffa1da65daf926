''' <summary>
''' Row of TMT_CUSTOMERS_INT of the maintenance model.
''' </summary>
Public Class TMT_CUSTOMERS_INT
    Public Property CST_UID As String
End Class
