''' <summary>View TMT_DEPARTMENTS_VL of ContextOutbound; columns as in 010_DalvaTro/src/TMT_DEPARTMENTS_VL.vb.</summary>
Partial Public Class TMT_DEPARTMENTS_VL
    Public Property DEP_ID As Long
    Public Property DEP_NAME As String
End Class
