Imports FensaLia
Imports System.Resources

''' <summary>
''' The bookings of one line of an outbound order (opened from CreateEditBookingOrderForm's Open): the stock
''' of the line's item free to book, narrowed by LPN, lot or serial (TinItemBookingsDao.GetSpecsValues), and
''' what is booked for the order. A pending order (PE) books a quantity of the chosen LPN item for the line,
''' up to what the line lacks, and releases a booking; any other state only shows them.
''' </summary>
Public Class CreateEditBookingOrderLineForm

    ''' <summary>
    ''' Only UserName, Owner.OWN_ID and Depot.DPT_ID are read from the context.
    ''' </summary>
    Private ctx As SecurityContext
    Private Order As VOB_OUTBOUND_ORDERS_VO1
    ''' <summary>
    ''' Line is a snapshot passed in, so its booked quantity is not used; Search rereads it from the
    ''' database.
    ''' </summary>
    Private Line As VOB_OUTBOUND_ORDERLINES_VO2

    Public Sub New(ByRef _ctx As SecurityContext, Order As VOB_OUTBOUND_ORDERS_VO1, Line As VOB_OUTBOUND_ORDERLINES_VO2)
        InitializeComponent()
        ctx = _ctx
        Me.Order = Order
        Me.Line = Line
        ' This runs after InitializeComponent because it sets the text of designer-created
        ' controls.
        SetResources()
    End Sub

    Private Sub SetResources()
        Using r As New ResXResourceSet(My.Resources.langFile)
            Me.Text = r.GetString("CreateEditBookingOrderLineFrmLbl")
            LblTitle.Text = r.GetString("CreateEditBookingOrderLineTitleLbl")
            LblOrder.Text = r.GetString("TobOutboundOrdersIdLbl")
            LblItem.Text = r.GetString("TmtItemsSkuLbl")
            LblQty.Text = r.GetString("TobOutboundOrderLinesQtyLbl")
            LblCriteria.Text = r.GetString("CreateEditBookingOrderLineCriteriaLbl")
            LblQtyToBook.Text = r.GetString("AppQtyLbl")
            BtnSearch.Text = r.GetString("AppSearchBtn")
            BtnBook.Text = r.GetString("CreateEditBookingOrderLineBookBtn")
            BtnRelease.Text = r.GetString("CreateEditBookingOrderLineReleaseBtn")
            BtnClose.Text = r.GetString("AppCloseBtn")
        End Using
    End Sub

    Private Sub CreateEditBookingOrderLineForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Using c As New ContextOutbound
            ' The criteria list depends only on the line's item, so it is loaded once here and not
            ' on every Search.
            CmbCriteria.DataSource = New TinItemBookingsDao(c).GetSpecsValues(Line.OOL_ITEM_ID.GetValueOrDefault)
        End Using
        CmbCriteria.DisplayMember = "DESCRIPTION"
        CmbCriteria.ValueMember = "CODE"
        LblOrderValue.Text = Order.OBO_ID & " - " & Order.OBO_ORDER
        LblItemValue.Text = Line.MAI_SKU & " - " & Line.MAI_DESCRIPTION
        ' Only a pending order (PE) enables booking and release; in other states both grids can
        ' still be searched.
        Dim CanBook = Order.OBO_STATE = "PE"
        BtnBook.Enabled = CanBook
        BtnRelease.Enabled = CanBook
        Search()
    End Sub

    ''' <summary>Reloads the free stock, the order's bookings of the item and the line's booked quantity.</summary>
    Private Sub Search()
        ' Each call opens a new ContextOutbound, so the grids and the label always show freshly
        ' read data.
        Try
            Using c As New ContextOutbound
                Dim Dao As New TinItemBookingsDao(c)
                ' CStr gives Nothing when no criterion is selected; the trimmed text narrows the
                ' stock by the chosen criterion.
                DgvLpnItems.DataSource = Dao.LpnItemsToBook(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Line.OOL_ITEM_ID.GetValueOrDefault, CStr(CmbCriteria.SelectedValue), TxtValue.Text.Trim)
                ' "O" with the order id and Nothing as process selects the order's bookings; the
                ' picking form makes the same call with "P", 0 and a process id.
                DgvBookings.DataSource = Dao.Bookings("O", Order.OBO_ID, Nothing, Line.OOL_ITEM_ID.GetValueOrDefault)
                ' If the line no longer exists, Find returns Nothing, and the resulting error is
                ' shown by this method's handler.
                Dim Booked = c.TOB_OUTBOUND_ORDERLINES.Find(Line.OOL_ID.GetValueOrDefault).OOL_QTY_BOOKED.GetValueOrDefault
                Using r As New ResXResourceSet(My.Resources.langFile)
                    ' With OOL_QTY 10 and 4 booked, the label reads "10   <booked label>: 4".
                    LblQtyValue.Text = String.Format("{0}   {1}: {2}", Line.OOL_QTY, r.GetString("TobOutboundOrderLinesBookingQtyLbl"), Booked)
                End Using
            End Using
            ' This is called after every rebind, since the columns come from the newly bound
            ' source.
            ShowColumns(DgvLpnItems, {"LPN_CODE", "LPN_LOCATION", "LPI_LOT", "LPI_SERIAL", "LPI_EXPIRY_DATE", "LPI_QTY", "LPI_QTY_AVAILABLE"})
            ShowColumns(DgvBookings, {"LPN_CODE", "LPN_LOCATION", "LPI_LOT", "LPI_SERIAL", "LPB_QTY", "LPB_CREATED_BY"})
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>Shows only the named columns, in that order, with the language file's texts.</summary>
    Friend Shared Sub ShowColumns(Dgv As DataGridView, Names As String())
        ' Every name passed in must be a key here, or the HeaderText lookup throws
        ' KeyNotFoundException.
        Dim Texts As New Dictionary(Of String, String) From {{"LPN_CODE", "TobWaybillsLinesLpnLbl"}, {"LPN_LOCATION", "CreateEditBookingOrderLineLocationLbl"},
            {"LPI_LOT", "AppLotLbl"}, {"LPI_SERIAL", "AppSerialLbl"}, {"LPI_EXPIRY_DATE", "CreateEditBookingOrderLineExpiryLbl"}, {"LPI_QTY", "AppQtyLbl"},
            {"LPI_QTY_AVAILABLE", "CreateEditBookingOrderLineAvailableLbl"}, {"LPB_QTY", "AppQtyReserverdLbl"}, {"LPB_CREATED_BY", "CreateEditBookingOrderLineCreatedByLbl"}}
        For Each col As DataGridViewColumn In Dgv.Columns
            col.Visible = False
        Next
        Using r As New ResXResourceSet(My.Resources.langFile)
            ' Walking backwards and moving each column to position 0 leaves them in the given
            ' order. For {A,B,C}: C goes to 0, then B, then A, giving A,B,C.
            For i = Names.Length - 1 To 0 Step -1
                ' Names the bound source lacks are skipped rather than failing.
                If Dgv.Columns.Contains(Names(i)) Then
                    Dgv.Columns(Names(i)).Visible = True
                    Dgv.Columns(Names(i)).DisplayIndex = 0
                    Dgv.Columns(Names(i)).HeaderText = r.GetString(Texts(Names(i)))
                End If
            Next
        End Using
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search()
    End Sub

    Private Sub TxtQty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtQty.KeyPress
        ' Only digits, control keys and the current culture's decimal separator reach the box.
        e.Handled = Util.TxtOnlyNumber(e.KeyChar, Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
    End Sub

    Private Sub BtnBook_Click(sender As Object, e As EventArgs) Handles BtnBook.Click
        If DgvLpnItems.CurrentRow Is Nothing Then Return
        Dim Qty As Decimal
        Try
            ' The parse result is ignored, so empty or unparsable text passes a quantity of 0 to
            ' BookOrderLine.
            Decimal.TryParse(TxtQty.Text, Qty)
            Using c As New ContextOutbound
                ' The stock grid's rows must be VIN_LPNITEMS_VO1, as LpnItemsToBook binds them;
                ' the booking is recorded under the order id, order number and line.
                Call New TinItemBookingsDao(c).BookOrderLine(Order.OBO_ID, Order.OBO_ORDER, Line.OOL_ID.GetValueOrDefault,
                     CType(DgvLpnItems.CurrentRow.DataBoundItem, VIN_LPNITEMS_VO1).LPI_ID, Qty, ctx.UserName)
                ' SaveChanges commits what the DAO left pending on this context before it is
                ' disposed.
                c.SaveChanges()
            End Using
            ' The quantity box is cleared only when booking succeeded, so a failed entry stays for
            ' correction.
            TxtQty.Clear()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
        ' Search runs even after an error, so both grids show what the database now holds.
        Search()
    End Sub

    Private Sub BtnRelease_Click(sender As Object, e As EventArgs) Handles BtnRelease.Click
        If DgvBookings.CurrentRow Is Nothing Then Return
        Try
            Using c As New ContextOutbound
                ' Release works on the single booking in the LPB_ID cell of the selected row, then
                ' commits as in BtnBook_Click.
                Call New TinItemBookingsDao(c).ReleaseOrderLine(Line.OOL_ID.GetValueOrDefault, CLng(DgvBookings.CurrentRow.Cells("LPB_ID").Value), ctx.UserName)
                c.SaveChanges()
            End Using
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
        Search()
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

End Class
