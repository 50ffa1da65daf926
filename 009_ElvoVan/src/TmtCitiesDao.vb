''' <summary>Reads the cities (011 FensaLia.TMT_CITIES) through the caller's ContextOutbound.</summary>
Public Class TmtCitiesDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    ''' <summary>The city of that id, or Nothing.</summary>
    Function GetById(Id As Long) As TMT_CITIES
        Return Context.TMT_CITIES.Find(Id)
    End Function

End Class
