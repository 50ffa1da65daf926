''' <summary>Reads the plants (011 FensaLia.TMT_PLANTS) through the caller's ContextOutbound.</summary>
Public Class TmtPlantsDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

End Class
