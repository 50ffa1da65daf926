''' <summary>
''' Looks up a single LPN item line by LPI_ID through the shared context, returning Nothing when no
''' line matches.
''' </summary>
Public Class TinLpnItemsDao
    Private Context As ContextInventory

    Public Sub New(Context As ContextInventory)
        Me.Context = Context
    End Sub

    Public Function GetByKey(Key As Long) As TIN_LPNITEMS
        Return Context.TIN_LPNITEMS.Where(Function(o) o.LPI_ID = Key).FirstOrDefault
    End Function
End Class
