''' <summary>
''' Row of TMT_RESTRICTION_OPERANDTYPES of the maintenance model.
''' </summary>
Public Class TMT_RESTRICTION_OPERANDTYPES
    Public Property ROT_ID As Long
End Class
