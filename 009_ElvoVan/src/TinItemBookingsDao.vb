' Books LPN-item stock against outbound orders and processes through the ContextOutbound kept by
' the constructor. Booking or deleting a whole order, and booking for a process, are done by
' stored procedures. Each procedure reports back through a message parameter, and any message
' other than "EXIT_SUCCESS" is raised as an exception. Booking one order line is done on tracked
' entities instead: BookOrderLine and ReleaseOrderLine add or flag a TIN_LPN_BOOKINGS row and move
' the same quantity on the LPN item and the line, and the caller saves. LpnItemsToBook and
' Bookings list the stock that can be booked and the bookings that already exist.
Imports ElvoVan.Helper
Imports System.Resources

Public Class TinItemBookingsDao

    Private Context As ContextOutbound

    Sub New(ByVal Context As ContextOutbound)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Returns the next value of the TIN_ITEM_BOOKINGS_SEQ sequence, read through Util.GetSequence.
    ''' </summary>
    Public Function GetUID() As Long
        Try
            Return Util.GetSequence("TIN_ITEM_BOOKINGS_SEQ", Context)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#Region "Bookings Control Object"

    ''' <summary>
    ''' Get Specific values
    ''' </summary>
    ''' <param name="ItemId">Item Id</param>
    Function GetSpecsValues(ItemId As Long) As List(Of TOB_BOOKING_CRITERIA_VL)

        ' The list is fixed. It starts with an entry whose code is empty and whose caption is
        ' localized, followed by three criteria. Each criterion code is a tag and a column name
        ' joined by a comma, and LpnItemsToBook splits the code to choose its filter.
        Dim result As New List(Of TOB_BOOKING_CRITERIA_VL)

        Using resxFiles = New ResXResourceSet(My.Resources.langFile)
            Dim item1 As New TOB_BOOKING_CRITERIA_VL()
            item1.CODE = ""
            item1.DESCRIPTION = resxFiles.GetString("DdlFirstValueName")
            result.Add(item1)

            Dim item2 As New TOB_BOOKING_CRITERIA_VL()
            item2.CODE = "T01,LPN_CODE"
            item2.DESCRIPTION = "Lpn"
            result.Add(item2)

            Dim item3 As New TOB_BOOKING_CRITERIA_VL()
            item3.CODE = "T02,LPI_LOT"
            item3.DESCRIPTION = "Lote"
            result.Add(item3)

            Dim item4 As New TOB_BOOKING_CRITERIA_VL()
            item4.CODE = "T03,LPI_SERIAL"
            item4.DESCRIPTION = "Serial"
            result.Add(item4)

            Dim voMasterItem = (From o In Context.TMT_ITEMS
                  Where o.MAI_ID = ItemId).FirstOrDefault

        End Using

        Return result

    End Function

#End Region

#Region "Booking Stored Procedures Order Process Planning Creation"

    Public Sub CreateBooking(ByVal OutboundOrderId As Long,
                             ByVal OwnerId As Long,
                             ByVal DepotId As Long,
                             ByVal StrategyId As Long,
                             ByVal UName As String)

        Try
            ' The message parameter starts as "NULL". If it does not read "EXIT_SUCCESS" after the
            ' call, its text becomes the exception message.
            Dim Msg As New ObjectParameter("p_Msg", "NULL")

            Context.PK_BOOKING_SP_PROCESS_BOOKING(OutboundOrderId, OwnerId, DepotId, StrategyId, UName, Msg)

            If Msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(Msg.Value)
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

#End Region

#Region "Booking Stored Procedures Order Process Planning Delete"

    Public Sub DeleteBooking(ByVal OutboundOrderId As Long,
                             ByVal OwnerId As Long,
                             ByVal DepotId As Long,
                             ByVal UName As String)

        Try

            Dim Msg As New ObjectParameter("p_Msg", "NULL")

            Context.PK_BOOKING_SP_DELETE_BOOKING_ORDER(OutboundOrderId, OwnerId, DepotId, UName, Msg)

            If Msg.Value <> "EXIT_SUCCESS" Then
                Throw New Exception(Msg.Value)
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

#End Region

#Region "Bookings of one order line or process item (CreateEditBookingOrderLineForm, CreateEditBookingOrderLinesPkForm)"

    ''' <summary>The LPN items of the item in the owner and depot with stock free to book, oldest received first;
    ''' Criteria (a GetSpecsValues code such as "T02,LPI_LOT") keeps those whose column equals Value.</summary>
    Function LpnItemsToBook(OwnerId As Long, DepotId As Long, ItemId As Long, Criteria As String, Value As String) As List(Of VIN_LPNITEMS_VO1)
        ' Only items of the given item, owner and depot with a positive available quantity are
        ' candidates.
        Dim q = Context.VIN_LPNITEMS_VO1.Where(Function(i) i.LPI_ITEM_ID = ItemId AndAlso i.LPN_OWNER_ID = OwnerId AndAlso i.LPN_DEPOT_ID = DepotId AndAlso i.LPI_QTY_AVAILABLE > 0)
        If Not String.IsNullOrEmpty(Criteria) AndAlso Not String.IsNullOrEmpty(Value) Then
            ' The text after the comma names the column to compare. For "T02,LPI_LOT" with Value
            ' "L7", only rows whose LPI_LOT is "L7" remain. The empty first entry of
            ' GetSpecsValues, or an empty Value, skips filtering altogether.
            Select Case Criteria.Split(","c)(1)
                Case "LPN_CODE" : q = q.Where(Function(i) i.LPN_CODE = Value)
                Case "LPI_LOT" : q = q.Where(Function(i) i.LPI_LOT = Value)
                Case "LPI_SERIAL" : q = q.Where(Function(i) i.LPI_SERIAL = Value)
            End Select
        End If
        ' Sorting by inbound date and then by LPI_ID puts the oldest stock first and keeps a fixed
        ' order among items received on the same date.
        Return q.OrderBy(Function(i) i.LPI_INBOUND_DATE).ThenBy(Function(i) i.LPI_ID).ToList()
    End Function

    ''' <summary>The live bookings of the item: of type "O" for the order OrderId, or of type "P" for the process
    ''' whose id is Reference, with the LPN they hold.</summary>
    Function Bookings(Type As String, OrderId As Long, Reference As String, ItemId As Long) As List(Of Object)
        ' Each booking is joined to its LPN item so it can be filtered by item and shown with its
        ' LPN, location, lot and serial. Only rows with LPB_DELETED = "N" count. Type "O" matches
        ' on the order id and "P" on the reference; any other type returns an empty list. The
        ' anonymous rows are cast to Object so the list can be returned.
        Return (From b In Context.TIN_LPN_BOOKINGS Join i In Context.VIN_LPNITEMS_VO1 On b.LPB_LPNITEM_ID Equals i.LPI_ID
                Where b.LPB_TYPE_REFERENCE = Type AndAlso b.LPB_DELETED = "N" AndAlso i.LPI_ITEM_ID = ItemId AndAlso
                      ((Type = "O" AndAlso b.LPB_ORDER_ID = OrderId) OrElse (Type = "P" AndAlso b.LPB_REFERENCE = Reference))
                Order By b.LPB_ID
                Select New With {b.LPB_ID, b.LPB_LPNITEM_ID, i.LPN_CODE, i.LPN_LOCATION, i.LPI_LOT, i.LPI_SERIAL, b.LPB_QTY, b.LPB_CREATED_BY}).ToList().Cast(Of Object)().ToList()
    End Function

    ''' <summary>Books Qty of the LPN item for the line of the order: no more than the item has free nor than
    ''' the line still lacks. The caller saves.</summary>
    Sub BookOrderLine(OrderId As Long, OrderNumber As String, LineId As Long, LpnItemId As Long, Qty As Decimal, UName As String)
        Dim Line = Context.TOB_OUTBOUND_ORDERLINES.Find(LineId)
        Dim Item = Context.TIN_LPNITEMS.Find(LpnItemId)
        ' Free is the item's stock not yet booked, and Lacking is what the line still needs; a
        ' missing quantity counts as zero. For example, an item quantity of 10 with 4 booked and a
        ' line quantity of 8 with 5 booked give Free 6 and Lacking 3, so Qty may be at most 3.
        Dim Free = Item.LPI_QTY.GetValueOrDefault - Item.LPI_QTY_BOOKING.GetValueOrDefault
        Dim Lacking = Line.OOL_QTY.GetValueOrDefault - Line.OOL_QTY_BOOKED.GetValueOrDefault
        ' A zero, negative or excessive Qty raises the localized alert, filled in with the largest
        ' quantity that could be booked, never below zero. With the numbers above, the alert shows
        ' 3.
        If Qty <= 0 OrElse Qty > Free OrElse Qty > Lacking Then
            Using r As New ResXResourceSet(My.Resources.langFile)
                Throw New Exception(String.Format(r.GetString("CreateEditBookingOrderLineQtyAlert"), Math.Max(Math.Min(Free, Lacking), 0)))
            End Using
        End If
        ' The booking is of type "O", so Bookings finds it by the order id; its reference holds
        ' the order number.
        Context.TIN_LPN_BOOKINGS.Add(New TIN_LPN_BOOKINGS With {.LPB_LPNITEM_ID = LpnItemId, .LPB_TYPE_REFERENCE = "O", .LPB_REFERENCE = OrderNumber,
                                     .LPB_ORDER_ID = OrderId, .LPB_QTY = Qty, .LPB_CREATED_BY = UName, .LPB_CREATED_ON = Now, .LPB_DELETED = "N"})
        ' The item's booked total and the line's booked total rise by the same Qty, which keeps
        ' both in step with the live bookings. Nothing is written until the caller saves the
        ' context.
        Item.LPI_QTY_BOOKING = Item.LPI_QTY_BOOKING.GetValueOrDefault + Qty
        Line.OOL_QTY_BOOKED = Line.OOL_QTY_BOOKED.GetValueOrDefault + Qty
        Line.OOL_MODIFIED_BY = UName
        Line.OOL_MODIFIED_ON = Now
    End Sub

    ''' <summary>Releases one booking of the order line: the LPN item and the line give its quantity back. The caller saves.</summary>
    Sub ReleaseOrderLine(LineId As Long, BookingId As Long, UName As String)
        Dim Booking = Context.TIN_LPN_BOOKINGS.Find(BookingId)
        Dim Item = Context.TIN_LPNITEMS.Find(Booking.LPB_LPNITEM_ID)
        Dim Line = Context.TOB_OUTBOUND_ORDERLINES.Find(LineId)
        ' The booking row is kept but flagged, so Bookings stops returning it.
        Booking.LPB_DELETED = "Y"
        ' Both totals drop by the booking's quantity and are clamped at zero. For example, a total
        ' of 2 less a booking of 5 ends at 0, not -3.
        Item.LPI_QTY_BOOKING = Math.Max(Item.LPI_QTY_BOOKING.GetValueOrDefault - Booking.LPB_QTY.GetValueOrDefault, 0)
        Line.OOL_QTY_BOOKED = Math.Max(Line.OOL_QTY_BOOKED.GetValueOrDefault - Booking.LPB_QTY.GetValueOrDefault, 0)
        Line.OOL_MODIFIED_BY = UName
        Line.OOL_MODIFIED_ON = Now
    End Sub

    ''' <summary>Books Qty of the LPN item for the process (PK_BOOKING_SP_PRO_BOOKING_CREATE).</summary>
    Sub BookProcess(ProcessId As Long, LpnItemId As Long, Qty As Decimal, UName As String)
        ' Unlike the whole-order procedures, the message here starts empty. Any value other than
        ' "EXIT_SUCCESS" becomes the exception text.
        Dim Msg As New ObjectParameter("p_MSG", "")
        Context.PK_BOOKING_SP_PRO_BOOKING_CREATE(ProcessId, LpnItemId, Qty, UName, Msg)
        If Msg.Value <> "EXIT_SUCCESS" Then Throw New Exception(Msg.Value)
    End Sub

    ''' <summary>Releases the process's bookings of the LPN item (PK_BOOKING_SP_PRO_BOOKING_DELETE).</summary>
    Sub ReleaseProcess(ProcessId As Long, LpnItemId As Long, UName As String)
        Dim Msg As New ObjectParameter("p_MSG", "")
        Context.PK_BOOKING_SP_PRO_BOOKING_DELETE(ProcessId, LpnItemId, UName, Msg)
        If Msg.Value <> "EXIT_SUCCESS" Then Throw New Exception(Msg.Value)
    End Sub

#End Region

End Class
