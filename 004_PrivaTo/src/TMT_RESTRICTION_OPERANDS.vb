''' <summary>
''' Row of TMT_RESTRICTION_OPERANDS of the maintenance model.
''' </summary>
Public Class TMT_RESTRICTION_OPERANDS
    Public Property RON_ID As Long
End Class
