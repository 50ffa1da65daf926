''' <summary>View TMT_ITEM_LISTS_VL of ContextOutbound; columns as in 010_DalvaTro/src/TMT_ITEM_LISTS.vb.</summary>
Partial Public Class TMT_ITEM_LISTS_VL
    Public Property ILS_ID As Long
    Public Property ILS_NAME As String
    Public Property ITL_ID As Nullable(Of Long)
    Public Property ITL_NAME As String
End Class
