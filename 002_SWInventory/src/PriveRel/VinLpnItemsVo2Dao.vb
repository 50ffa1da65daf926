' Looks up one VIN_LPNITEMS_VO2 row by LPI_ID through the ContextInventory passed to the
' constructor.
Imports SWInventory
Imports System.Data.Entity

Namespace Global.PriveRel
Public Class VinLpnItemsVo2Dao
    Private Context As ContextInventory
    Public Sub New(ByVal Context As ContextInventory)
        Me.Context = Context
    End Sub

    Public Function GetById(Id As Long) As VIN_LPNITEMS_VO2
        Try
            Dim list = From o In Context.VIN_LPNITEMS_VO2 Where o.LPI_ID = Id Select o
            ' Returns Nothing when no row has that LPI_ID, and only the first row if several
            ' match.
            Return list.FirstOrDefault
        Catch ex As Exception
            Throw
        End Try
    End Function
End Class
End Namespace
