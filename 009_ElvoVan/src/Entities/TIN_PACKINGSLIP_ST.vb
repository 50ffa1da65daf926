''' <summary>Table TIN_PACKINGSLIP_ST of ContextOutbound: the states a packing slip goes through.</summary>
Partial Public Class TIN_PACKINGSLIP_ST
    Public Property PSS_CODE As String
    Public Property PSS_DESCRIPTION As String
End Class
