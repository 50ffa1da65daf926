''' <summary>View TMT_SPECS_VL of ContextOutbound; columns as in 010_DalvaTro/src/TMT_SPECS_VL.vb.</summary>
Partial Public Class TMT_SPECS_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
