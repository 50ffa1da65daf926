''' <summary>The states of a process order, for combo boxes.</summary>
Partial Public Class TOB_PROCESSORDER_STATES_VL
    Public Property POS_CODE As String
    Public Property POS_DESCRIPTION As String
End Class
