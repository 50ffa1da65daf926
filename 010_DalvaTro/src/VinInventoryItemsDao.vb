' Lists and counts inventory items for one owner and depot through the ContextReports passed in at
' construction. Every other filter is optional. GetList returns either the full sorted result or
' one page of it, and CountGetList returns the size of that result so callers can page through it.
Imports System.Data.Entity
Imports Oracle.DataAccess.Client
Imports Oracle.DataAccess.Types

Public Class VinInventoryItemsDao

    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    Public Function GetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Sku As String, ByVal Sku2 As String, ByVal Description As String, ByVal Ean13 As String, ByVal SlotClassification As String, Optional ByVal Skip As Long = 0, Optional ByVal Take As Long = 0, Optional ByVal SortExpression As String = Nothing) As List(Of VIN_INVENTORY_ITEMS_VO1)
        Try
            ' Each optional filter has the form "match Or argument Is Nothing", so passing Nothing
            ' drops that condition. The EAN-13 filter keeps an item only when some VMT_ITEMS_VO1
            ' row with the same MAI_ID has that GTIN_13.
            Dim objects = (From l In Context.VIN_INVENTORY_ITEMS_VO1
                           Where l.LPN_OWNER_ID = OwnerId And l.LPN_DEPOT_ID = DepotId AndAlso (l.MAI_SKU = Sku Or Sku Is Nothing) AndAlso (l.MAI_SKU2 = Sku2 Or Sku2 Is Nothing) AndAlso (l.MAI_DESCRIPTION.Contains(Description) Or Description Is Nothing) AndAlso (l.MAI_SLOTTING_CLASSIFICATION = SlotClassification Or SlotClassification Is Nothing) AndAlso (Ean13 Is Nothing Or Context.VMT_ITEMS_VO1.Any(Function(m) m.MAI_ID = l.MAI_ID And m.GTIN_13 = Ean13))
                           Order By l.MAI_SKU
                           Select l)

            ' A Take of 0 means no paging, so the whole filtered list comes back ordered by
            ' MAI_SKU.
            If Take = 0 Then
                Return objects.ToList
            End If

            ' SortExpression is applied through Util.OrderBy only on the paged path, before Skip
            ' and Take.
            If SortExpression IsNot Nothing Then
                objects = Util.OrderBy(objects, SortExpression)
            End If

            ' With Skip 20 and Take 10, rows 21 to 30 of the ordered result are returned.
            Return objects.Skip(Skip).Take(Take).ToList
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Public Function CountGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Sku As String, ByVal Sku2 As String, ByVal Description As String, ByVal Ean13 As String, ByVal SlotClassification As String, Optional ByVal Skip As Long = 0, Optional ByVal Take As Long = 0, Optional ByVal SortExpression As String = Nothing) As Long
        Try
            ' This Where clause must stay identical to the one in GetList, or the count and the
            ' pages will disagree.
            Dim objects = (From l In Context.VIN_INVENTORY_ITEMS_VO1
                           Where l.LPN_OWNER_ID = OwnerId And l.LPN_DEPOT_ID = DepotId AndAlso (l.MAI_SKU = Sku Or Sku Is Nothing) AndAlso (l.MAI_SKU2 = Sku2 Or Sku2 Is Nothing) AndAlso (l.MAI_DESCRIPTION.Contains(Description) Or Description Is Nothing) AndAlso (l.MAI_SLOTTING_CLASSIFICATION = SlotClassification Or SlotClassification Is Nothing) AndAlso (Ean13 Is Nothing Or Context.VMT_ITEMS_VO1.Any(Function(m) m.MAI_ID = l.MAI_ID And m.GTIN_13 = Ean13))
                           Order By l.MAI_SKU
                           Select l)

            Return objects.Count
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
