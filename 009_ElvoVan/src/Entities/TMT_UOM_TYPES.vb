''' <summary>Table TMT_UOM_TYPES of ContextOutbound; columns as in 004_PrivaTo/src/TMT_UOM_TYPES.vb.</summary>
Partial Public Class TMT_UOM_TYPES
    Public Property UOT_ID As Long
    Public Property UOT_DELETED As String
    Public Property UOT_NAME As String
End Class
