''' <summary>Packing slip lines (TIN_PACKING_SLIPLINES) through the caller's ContextOutbound.</summary>
Public Class TinPackingSlipLinesDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    ''' <summary>The packed lines of every packing slip of the order.</summary>
    Function GetListByOrderId(OrderId As Long) As List(Of TIN_PACKING_SLIPLINES_VO2)
        Return Context.Database.SqlQuery(Of TIN_PACKING_SLIPLINES_VO2)("SELECT * FROM TIN_PACKING_SLIPLINES_VO2 WHERE TPS_ORDER_ID = :p_order ORDER BY PSL_ID",
                                                               New Oracle.DataAccess.Client.OracleParameter("p_order", OrderId)).ToList()
    End Function

End Class
