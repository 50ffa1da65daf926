''' <summary>Reads the customers' stores (TMT_STORES) through the caller's ContextOutbound.</summary>
Public Class TmtStoresDao

    Private Context As ContextOutbound

    Sub New(Context As ContextOutbound)
        Me.Context = Context
    End Sub

    ''' <summary>The store of that id, or Nothing.</summary>
    Function GetById(Id As Long) As TMT_STORES
        Return Context.TMT_STORES.Find(Id)
    End Function

    ''' <summary>The customer's stores that are not deleted, by name, for a combo box.</summary>
    Function GetCList(CustomerId As Long) As List(Of TMT_STORES_VL)
        Return (From s In Context.TMT_STORES
                Where s.STR_CUSTOMER_ID = CustomerId AndAlso s.STR_DELETED = "N"
                Order By s.STR_NAME
                Select s).AsEnumerable().Select(Function(s) New TMT_STORES_VL With {.STR_ID = s.STR_ID, .STR_NAME = s.STR_NAME}).ToList()
    End Function

End Class
