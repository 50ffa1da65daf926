' Returns one owner's kardex rows from the reports context, narrowed by whichever optional filters
' the caller supplies and sorted by KAR_ID ascending.
Imports System.Data.Entity

Public Class VinKardexVo1Dao

    ''' <summary>
    ''' Set only by the constructor, so the caller supplies the context every query runs against.
    ''' </summary>
    Dim Context As ContextReports

    Public Sub New(ByVal Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' OwnerId is always applied. Each other filter drops out when left at its default. For the
    ''' Long parameters the default is 0, so passing OrderId or PackingSlip as 0 disables that
    ''' filter rather than matching zero. The lot and Reason filters compare exactly, without
    ''' upper-casing.
    ''' </summary>
    Public Function GetByFilter(ByVal OwnerId As Long, Optional ByVal Sku As String = Nothing, Optional ByVal Sku2 As String = Nothing,
                           Optional ByVal Description As String = Nothing, Optional lote As String = Nothing, Optional OrderId As Long = Nothing,
                           Optional Reason As String = Nothing, Optional PackingSlip As Long = Nothing, Optional Clasification As String = Nothing, Optional FilterDate As Boolean = False, Optional DateBegin As Date = Nothing, Optional DateEnd As Date = Nothing, Optional Order As String = Nothing) As List(Of VIN_KARDEX_VO1)


        ' The classification filter keeps a row when any VMT_ITEMS_VO1 item whose MAI_ID equals
        ' KAR_ITEM_ID has that classification. ToList runs the query here, while the context is
        ' still open.
        Try
            ' SKU, SKU2 and order are matched whole and upper-cased, and description by
            ' upper-cased substring. Clasification is the item's slotting classification. The date
            ' range counts both ends and applies only when FilterDate is True.
            Dim list = (From o As VIN_KARDEX_VO1 In Context.VIN_KARDEX_VO1
                        Where o.KAR_OWNER_ID = OwnerId _
                AndAlso (o.MAI_SKU.ToUpper = Sku.ToUpper Or Sku Is Nothing) _
                AndAlso (o.MAI_DESCRIPTION.ToUpper.Contains(Description.ToUpper) Or Description Is Nothing) _
                AndAlso (o.MAI_SKU2.ToUpper = Sku2.ToUpper Or Sku2 Is Nothing) _
                AndAlso ((o.TRL_LPI_LOT = lote) Or lote Is Nothing) _
                AndAlso (o.KAR_ORDER_ID = OrderId Or OrderId = Nothing) _
                AndAlso ((o.KAR_ORDER.ToUpper = Order.ToUpper) Or Order Is Nothing) _
                AndAlso ((o.KAR_REASON = Reason) Or Reason = Nothing) _
                AndAlso ((o.KAR_PACKING_SLIP_ID = PackingSlip) Or PackingSlip = Nothing) _
                AndAlso (Context.VMT_ITEMS_VO1.Any(Function(m) m.MAI_ID = o.KAR_ITEM_ID And m.MAI_SLOTTING_CLASSIFICATION = Clasification) Or Clasification Is Nothing) _
                AndAlso (Not FilterDate OrElse (o.KAR_DATE >= DateBegin AndAlso o.KAR_DATE <= DateEnd))
                        Order By o.KAR_ID
                        Select o).ToList()

            ' When nothing matches, the result is an empty list, not Nothing.
            Return list
        Catch ex As Exception
            Throw
        End Try

    End Function
End Class
