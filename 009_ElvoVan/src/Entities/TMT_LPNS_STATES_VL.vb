''' <summary>View TMT_LPNS_STATES_VL of ContextOutbound; columns as in 010_DalvaTro/src/TMT_LPNs_STATES.vb.</summary>
Partial Public Class TMT_LPNS_STATES_VL
    Public Property LPS_CODE As String
    Public Property LPS_DESCRIPTION As String
End Class
