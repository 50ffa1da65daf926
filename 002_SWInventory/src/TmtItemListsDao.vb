''' <summary>
''' Builds item-list entries for an owner from a ContextInventory given to the constructor, with a
''' leading placeholder entry ahead of the stored lists.
''' </summary>
Public Class TmtItemListsDao

    Private Context As ContextInventory
    Public Sub New(Context As ContextInventory)
        Me.Context = Context
    End Sub

    Public Function GetCList(OwnerId As Long) As List(Of TMT_ITEM_LISTS_VL)
        Try

            ' Only lists not marked deleted and owned by OwnerId, sorted by name.
            Dim Query = From o In Context.TMT_ITEM_LISTS
                        Where o.ILS_DELETED = "N" AndAlso o.ILS_OWNER_ID = OwnerId
                        Order By o.ILS_NAME

            Dim List = New List(Of TMT_ITEM_LISTS_VL)()
            Dim Value As TMT_ITEM_LISTS_VL

            ' The placeholder takes its name from element 0 of Util.DropDownListFirstValue and its
            ' id from element 1 converted with CLng. Because it is always added, the result holds
            ' at least one entry even when the owner has no lists.
            Value = New TMT_ITEM_LISTS_VL()
            Value.ILS_NAME = Util.DropDownListFirstValue()(0)
            Value.ILS_ID = CLng(Util.DropDownListFirstValue()(1))
            List.Add(Value)

            For Each o As TMT_ITEM_LISTS In Query
                Value = New TMT_ITEM_LISTS_VL()
                Value.ILS_ID = o.ILS_ID
                Value.ILS_NAME = o.ILS_NAME
                List.Add(Value)
            Next
            Return List

        Catch ex As Exception

            Throw
        End Try

    End Function

End Class
