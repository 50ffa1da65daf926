''' <summary>
''' Row of TMT_RULES of the maintenance model.
''' </summary>
Public Class TMT_RULES
    Public Property RUL_ID As Long
End Class
