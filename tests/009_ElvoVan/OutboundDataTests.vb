Imports ElvoVan

''' <summary>009's outbound tables shared with 010 and the picking views, through 009's DAOs and service on
''' ContextOutbound and the seed (060_reports.sql: orders 701 and 702, process 1; 080_outbound.sql: order 1001).</summary>
Public Class OutboundDataTests

    <Fact>
    Public Sub OrderLineSavedByTheEditorsDaoStaysWithItsOrder()
        ' Id carries the new line's key from the saving context to the reading one.
        Dim Id As Long
        Using c As New ContextOutbound
            Dim Line = New TobOutboundOrderLinesDao(c).Create(New TOB_OUTBOUND_ORDERLINES With {.OOL_OUTORDER_ID = 1001, .OOL_ITEM_ID = 2, .OOL_UOM_ID = 1,
                       .OOL_QTY = 6, .OOL_QTY_BOOKED = 0, .OOL_TAXES = 1.5D, .OOL_STATE = "AC"}, "admin")
            c.SaveChanges()
            ' OOL_ID is read after SaveChanges, once the line is stored.
            Id = Line.OOL_ID
        End Using
        ' A fresh context reads the line back from the database rather than from the first
        ' context's tracked entities.
        Using c As New ContextOutbound
            Dim Listed = New TobOutboundOrderLinesDao(c).GetListVO1(1001).Single(Function(l) l.OOL_ID = Id)
            Assert.Equal({1001L, 6D, 0D}, {Listed.OOL_OUTORDER_ID.Value, Listed.OOL_QTY.Value, Listed.OOL_QTY_BOOKED.Value})
            Assert.False(String.IsNullOrEmpty(Listed.MAI_SKU))
            ' Order 701's seeded lines are 1 and 2, in that order.
            Assert.Equal({1L, 2L}, New TobOutboundOrderLinesDao(c).GetListVO1(701).Select(Function(l) l.OOL_ID).ToArray)
            ' Call is needed because a VB statement cannot begin with New.
            Call New TobOutboundOrderLinesDao(c).Delete(Id, "admin")
            c.SaveChanges()
            ' After Delete and SaveChanges, the line is gone from order 1001's list.
            Assert.DoesNotContain(Id, New TobOutboundOrderLinesDao(c).GetListVO1(1001).Select(Function(l) l.OOL_ID))
        End Using
    End Sub

    <Fact>
    Public Sub ProcessQueryListsTheRootProcessWithItsOrdersAndFiltersByState()
        Dim Service As New ServiceOutbound, Count As Decimal
        ' Count is passed ByRef and receives the total number of rows matching the filter.
        Dim Rows = Service.TobProcessOrdersGetByFilter(1, 1, 0, 50, Nothing, Count).Rows.Cast(Of DataRow).ToList()
        Dim Process = Rows.Single(Function(r) CLng(r("PRO_ID")) = 1)
        ' Process 1 has 2 lines, orders 701 and 702 joined by a comma, and the state description
        ' PENDIENTE.
        Assert.Equal({"2", "701,702", "PENDIENTE"}, {Process("PRO_LINES").ToString, Process("OBO_ORDERS").ToString, Process("POS_DESCRIPTION").ToString})
        Assert.DoesNotContain(Rows, Function(r) CLng(r("PRO_ID")) = 2)
        ' With no other filter, the total equals the rows returned.
        Assert.Equal(Count, CDec(Rows.Count))
        ' Filtering by state CP leaves no process.
        Assert.Equal(0, Service.TobProcessOrdersGetByFilter(1, 1, 0, 50, Nothing, Count, State:="CP").Rows.Count)
        Assert.Equal("OLA MAÑANA", Service.Vob1ProcessOrdersGetById(1).PRO_DESCRIPTION)
    End Sub

    <Fact>
    Public Sub OutboundTaskIsListedWithItsPackingSlipAndFilteredByState()
        Using c As New ContextOutbound
            ' Task 904 goes to user 2, whose name the query shows as "operador".
            c.Database.ExecuteSqlCommand("INSERT INTO TMT_TASKS (TSK_ID, TSK_OWNER_ID, TSK_DEPOT_ID, TSK_TYPE_ID, TSK_USER_ID, TSK_STATE, TSK_PRIORITY) VALUES (904, 1, 1, 2, 2, 'AC', 1)")
            c.Database.ExecuteSqlCommand("INSERT INTO TOB_OUTBOUND_TASKS (TOB_ID, TOB_TASK_ID, TOB_PACKING_SLIP_ID, TOB_CASES) VALUES (904, 904, 801, 2)")
            ' Finally removes both rows even when an assert fails, so the fixed id 904 can be
            ' inserted again next run.
            Try
                Dim Service As New ServiceOutbound, Count As Long
                ' 801 is passed as the packing-slip filter, and Count receives the total.
                Dim Rows = Service.TobOutboundTasksGetListVO1(1, 1, 0, 0, Nothing, 801, 0, 0, Nothing, False, False, True, False, False, False, False, Count)
                Assert.Equal({"904", "801", "operador"}, {Rows.Rows(0)("TSK_ID").ToString, Rows.Rows(0)("OTP_PACKINGSLIPS").ToString, Rows.Rows(0)("USR_NAME").ToString})
                ' The count with a different set of flags finds nothing for slip 801.
                Assert.Equal(0L, Service.TobOutboundTasksGetCountVO1(1, 1, 801, 0, 0, Nothing, False, True, False, False, False, False, False))
            Finally
                c.Database.ExecuteSqlCommand("DELETE FROM TOB_OUTBOUND_TASKS WHERE TOB_ID = 904")
                c.Database.ExecuteSqlCommand("DELETE FROM TMT_TASKS WHERE TSK_ID = 904")
            End Try
        End Using
    End Sub

End Class
