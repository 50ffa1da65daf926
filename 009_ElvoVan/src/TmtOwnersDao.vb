''' <summary>Reads the owners (011 FensaLia.TMT_OWNERS) through the caller's ContextOutbound.</summary>
Public Class TmtOwnersDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    ''' <summary>The owner of that id, or Nothing.</summary>
    Function GetByKey(Id As Long) As TMT_OWNERS
        Return Context.TMT_OWNERS.Find(Id)
    End Function

End Class
