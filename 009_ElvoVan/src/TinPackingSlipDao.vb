''' <summary>Packing slips (TIN_PACKING_SLIP) through the caller's ContextOutbound.</summary>
Public Class TinPackingSlipDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    ''' <summary>The states a packing slip goes through.</summary>
    Function GetStates() As List(Of TIN_PACKINGSLIP_ST)
        Return Context.Database.SqlQuery(Of TIN_PACKINGSLIP_ST)("SELECT PSS_CODE, PSS_DESCRIPTION FROM TIN_PACKINGSLIP_ST ORDER BY PSS_CODE").ToList()
    End Function

    ''' <summary>Creates one packing slip per order (OrderIds comma separated); returns processed, skipped and the errors.</summary>
    Function SpCreatePackingSlip(OrderIds As String, OwnerId As Long, DepotId As Long, PlatformId As Long, TrafficControlId As Long, PackingSlipDate As Date, Note As String, User As String) As String()
        Dim Processed As New ObjectParameter("p_PROCESSED", GetType(String)), Skipped As New ObjectParameter("p_SKIPPED", GetType(String))
        Dim Errors As New ObjectParameter("p_ERROR", GetType(String)), Msg As New ObjectParameter("p_MSG", GetType(String))
        Context.PK_OUTBOUND_SP_CREATE_PACKING_SLIPS(OrderIds, OwnerId, DepotId, PlatformId, TrafficControlId, PackingSlipDate, Note, User, Processed, Skipped, Errors, Msg)
        If Msg.Value <> "EXIT_SUCCESS" Then Throw New Exception(Msg.Value)
        Return {Convert.ToString(Processed.Value), Convert.ToString(Skipped.Value), Convert.ToString(Errors.Value)}
    End Function

End Class
