' Lists and counts inbound works view rows for one item, or for every item when ItemId is 0.
' GetList materialises the filtered rows at once, and GetListCount counts with the same predicate
' through the shared MaintenanceContext.
Imports SW_MAINTENANCE
Public Class VmtItemInboundWorksDao

    Dim Context As MaintenanceContext

    Public Sub New(Context As MaintenanceContext)
        Me.Context = Context
    End Sub


    Public Function GetList(ByVal ItemId As Long) As List(Of VMT_ITEMINBOUND_WORKS_VO2)


        Try

            Dim Query = Context.VMT_ITEMINBOUND_WORKS_VO2.Where(Function(o) o.IIW_ITEM_ID = ItemId Or ItemId = 0).Select(Function(o) o).ToList

            Return Query

        Catch ex As Exception

            Throw

        End Try

    End Function

    Public Function GetListCount(ByVal ItemId As Long) As Integer
        Dim Result As IQueryable(Of VMT_ITEMINBOUND_WORKS_VO2)
        Dim q1 As IQueryable(Of VMT_ITEMINBOUND_WORKS_VO2)

        Try
            q1 = Context.VMT_ITEMINBOUND_WORKS_VO2
            ' This filter must stay the same as the one in GetList so that the count matches the
            ' list.
            q1 = q1.Where(Function(o) o.IIW_ITEM_ID = ItemId Or ItemId = 0)
            q1 = From o In q1 Select o

            Result = q1

            Return Result.Count

        Catch ex As Exception

            Throw

        End Try

    End Function

End Class
