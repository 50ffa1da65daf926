' Reads VIN_LPNITEMS_VO4 rows from the supplied ContextInventory, filtered by LPI_LPN_ID or by
' LPN_CODE, and returns each result as a materialized list.
Imports SWInventory
Imports System.Data.Entity

Namespace Global.PriveRel
Public Class VinLpnItemsVo4Dao
    Private Context As ContextInventory
    Public Sub New(ByVal Context As ContextInventory)
        Me.Context = Context
    End Sub

    Public Function GetListByLpnId(LpnId As Long) As List(Of VIN_LPNITEMS_VO4)
        Try
            Dim list = From o In Context.VIN_LPNITEMS_VO4 Where o.LPI_LPN_ID = LpnId Select o
            ' ToList runs the query at once, so a search with no matching rows returns an empty
            ' list rather than Nothing.
            Return list.ToList
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetListByLpnCode(LpnCode As String) As List(Of VIN_LPNITEMS_VO4)
        Try
            Dim list = From o In Context.VIN_LPNITEMS_VO4 Where o.LPN_CODE = LpnCode Select o
            Return list.ToList
        Catch ex As Exception
            ' Throw with no argument rethrows the original exception with its stack trace
            ' unchanged.
            Throw
        End Try
    End Function
End Class
End Namespace
