''' <summary>Lists the carrier types (transport) an outbound order may name (VMT_CARRIER_TYPES_VO1).</summary>
Public Class TmtAdittionalInformationDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    Function GetCList(OwnerId As Long) As List(Of VMT_CARRIER_TYPES_VO1)
        Return Context.VMT_CARRIER_TYPES_VO1.Where(Function(t) t.CRT_OWNER_ID = OwnerId).OrderBy(Function(t) t.CRT_NAME).ToList()
    End Function

End Class
