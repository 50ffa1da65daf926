Imports FensaLia
Imports SW_MTCE_OBJECTS

''' <summary>
''' The customer search of SW_MTCE_OBJECTS as TestForm uses it, on the customers of owner 1 seeded by
''' database/seed/030_customers.sql (one of them deleted, one inactive).
''' </summary>
Public Class CustomerSearchTests

    ''' <summary>
    ''' Projects each customer to its name, so a whole result list can be compared with an expected
    ''' array, order included.
    ''' </summary>
    Private Shared Function Names(l As List(Of VMT_CUSTOMERS_VO1)) As String()
        Return l.Select(Function(c) c.CST_NAME).ToArray()
    End Function

    <Fact>
    Public Sub FiltersByOwnerNameContactUidAndStateAndCountsAlike()
        Dim s As IService = New Service()
        ' Owner 1 counts 4, so the deleted customer is left out of the count; owner 2 has no
        ' customers.
        Assert.Equal(4L, s.TmtCustomersGetCountByFilter(1))
        Assert.Equal(0L, s.TmtCustomersGetCountByFilter(2))
        ' "econ" matches regardless of case, and "CST_NAME Desc" puts the SUPERMERCADO store
        ' before ALMACENES.
        Assert.Equal({"SUPERMERCADO LA ECONOMIA NORTE", "ALMACENES LA ECONOMIA"},
                     Names(s.TmtCustomersGetByFilter(0, 50, "CST_NAME Desc", 1, "econ")))
        ' State "A" keeps only active customers and drops the NORTE store; the count on the next
        ' line gives the same result.
        Assert.Equal({"ALMACENES LA ECONOMIA"}, Names(s.TmtCustomersGetByFilter(0, 50, Nothing, 1, "Econ", State:="A")))
        Assert.Equal(1L, s.TmtCustomersGetCountByFilter(1, "econ", State:="A"))
        Assert.Equal({"DISTRIBUIDORA EL SOL"}, Names(s.TmtCustomersGetByFilter(0, 50, Nothing, 1, Contact:="perez")))
        Assert.Equal({"SUPERMERCADO LA ECONOMIA NORTE"}, Names(s.TmtCustomersGetByFilter(0, 50, Nothing, 1, Uid:="900100400")))
        ' The second page of two, in name order; the deleted customer never shows.
        Assert.Equal({"DISTRIBUIDORA EL SOL", "FERRETERIA CENTRAL"}, Names(s.TmtCustomersGetByFilter(1, 2, "CST_NAME Asc", 1)))
    End Sub

    <Fact>
    Public Sub StateListStartsWithAnyState()
        ' The first state code is empty and stands for any state.
        Assert.Equal({"", "A", "I"}, New Service().TmtStateTypes().Select(Function(t) t.CODE).ToArray())
    End Sub

    ''' <summary>Drives the dialog: searches "econ" among active customers and selects the row, or cancels.</summary>
    Private Shared Function RunFindForm(choose As Boolean) As VMT_CUSTOMERS_VO1
        Dim ctx As New SecurityContext
        ctx.Login("admin", "admin", New TMT_CITIES With {.CIT_ID = 1}, New TMT_PLANTS With {.PLT_ID = 1},
                  New TMT_DEPOTS With {.DPT_ID = 1}, New TMT_OWNERS With {.OWN_ID = 1}, "LOCAL")
        Dim frm As New TmtCustomersFindForm(ctx)
        ' Looks a control up by name anywhere in the form's control tree; taking element 0 throws
        ' if no control has that name.
        Dim find = Function(n As String) frm.Controls.Find(n, True)(0)
        Dim grid = CType(frm.Controls.Find("CCLDatagridControl1", True)(0), TorreVo.CCLDatagridControl).CCLDataGridView
        Dim searched As Boolean, ticks As Integer
        ' The timer drives the modal dialog from inside ShowDialog's message loop, polling every
        ' 100 ms.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                ticks += 1
                ' After 150 ticks, about 15 seconds, it closes the form so the test cannot hang.
                If ticks > 150 Then timer.Stop() : frm.Close() : Return
                ' Waits until the search button is enabled before it types the filter, and does
                ' this only once.
                If Not searched AndAlso find("BtnSearch").Enabled Then
                    find("TxtName").Text = "econ"
                    CType(find("CmbState"), ComboBox).SelectedValue = "A"
                    CType(find("BtnSearch"), Button).PerformClick()
                    searched = True
                ElseIf searched AndAlso grid.Rows.Count > 0 Then
                    ' Stops polling once rows arrive, so the button is clicked only once.
                    timer.Stop()
                    ' The first row becomes the current row, so Select picks that customer.
                    grid.CurrentCell = grid.Rows(0).Cells("CST_NAME")
                    CType(find(If(choose, "BtnSelect", "BtnCancel")), Button).PerformClick()
                End If
            End Sub
        timer.Start()
        ' ShowDialog here returns the chosen customer, or Nothing when the dialog is cancelled.
        Return frm.ShowDialog()
    End Function

    <Fact>
    Public Sub FindFormReturnsTheChosenCustomerOrNothing()
        Dim cst = RunFindForm(True)
        Assert.NotNull(cst)
        Assert.Equal("ALMACENES LA ECONOMIA", cst.CST_NAME)
        Assert.Equal("900100200-1", cst.CST_UID)
        Assert.Null(RunFindForm(False))
    End Sub
End Class
