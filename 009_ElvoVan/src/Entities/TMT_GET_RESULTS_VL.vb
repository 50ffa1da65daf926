''' <summary>View TMT_GET_RESULTS_VL of ContextOutbound; columns as in 010_DalvaTro/src/TMT_GET_RESULTS_VL.vb.</summary>
Partial Public Class TMT_GET_RESULTS_VL
    Public Property CODE As String
    Public Property DESCRIPTION As String
End Class
