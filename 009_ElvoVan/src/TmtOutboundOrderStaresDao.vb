''' <summary>Lists the states an outbound order goes through (TMT_OUTBOUNDORDER_STATES_VL).</summary>
Public Class TmtOutboundOrderStaresDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    Function GetCList() As List(Of TMT_OUTBOUNDORDER_STATES_VL)
        ' No filter is applied, so every state row is returned, sorted by description rather than
        ' code, then copied in memory to code and description.
        Return Context.TMT_OUTBOUNDORDER_STATES.OrderBy(Function(s) s.OOS_DESCRIPTION).ToList() _
            .Select(Function(s) New TMT_OUTBOUNDORDER_STATES_VL With {.OOS_CODE = s.OOS_CODE, .OOS_DESCRIPTION = s.OOS_DESCRIPTION}).ToList()
    End Function

End Class
