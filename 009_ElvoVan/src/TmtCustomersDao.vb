''' <summary>Reads the customers (view VMT_CUSTOMERS_VO1) through the caller's ContextOutbound.</summary>
Public Class TmtCustomersDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    ''' <summary>The customer of that id, or Nothing.</summary>
    Function GetByIdVo1(Id As Long) As VMT_CUSTOMERS_VO1
        Return Context.VMT_CUSTOMERS_VO1.FirstOrDefault(Function(c) c.CST_ID = Id)
    End Function

End Class
