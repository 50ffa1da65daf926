''' <summary>
''' Keeps the inventory context passed to its constructor; GetCList returns Nothing for every item
''' list id.
''' </summary>
Public Class TmtItemListValuesDao

    Private Context As ContextInventory
    Public Sub New(Context As ContextInventory)
        Me.Context = Context
    End Sub

    Public Function GetCList(ItemListId As Long) As List(Of TMT_ITEMLIST_VALUES_VL)
        Try
            Return Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
