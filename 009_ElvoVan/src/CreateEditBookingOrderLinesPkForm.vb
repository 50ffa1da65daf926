Imports FensaLia
Imports System.Resources

''' <summary>
''' The bookings of one item of a picking process (opened from CreatedEditBookingOrderPkForm's Open): the
''' stock of the item free to book, narrowed by LPN, lot or serial, and what is booked for the process. A
''' pending process (PE) books a quantity of the chosen LPN item (PK_BOOKING.SP_PRO_BOOKING_CREATE) and
''' releases the process's bookings of an LPN item (SP_PRO_BOOKING_DELETE); any other state only shows them.
''' </summary>
Public Class CreateEditBookingOrderLinesPkForm

    Private ctx As SecurityContext
    Private Line As VOB_PROCESS_OUTORDERLINES_VO2
    ''' <summary>
    ''' The process row supplies PRO_DESCRIPTION and PRO_STATE, which the Line object does not
    ''' carry.
    ''' </summary>
    Private _Row As DataRow

    Public Sub New(ByRef _ctx As SecurityContext, Line As VOB_PROCESS_OUTORDERLINES_VO2, Row As DataRow)
        InitializeComponent()
        ctx = _ctx
        Me.Line = Line
        _Row = Row
        SetResources()
    End Sub

    Private Sub SetResources()
        Using r As New ResXResourceSet(My.Resources.langFile)
            Me.Text = r.GetString("CreateEditBookingOrderLineFrmLbl")
            LblTitle.Text = r.GetString("CreateEditBookingOrderLineTitleLbl")
            LblOrder.Text = r.GetString("TobOutboundBookingProcessIdLbl")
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

    Private Sub CreateEditBookingOrderLinesPkForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Using c As New ContextOutbound
            CmbCriteria.DataSource = New TinItemBookingsDao(c).GetSpecsValues(Line.MAI_ID)
        End Using
        CmbCriteria.DisplayMember = "DESCRIPTION"
        CmbCriteria.ValueMember = "CODE"
        ' The header shows the process id and its description, e.g. "120 - <description>".
        LblOrderValue.Text = Line.PRO_ID & " - " & _Row("PRO_DESCRIPTION").ToString
        LblItemValue.Text = Line.MAI_SKU & " - " & Line.MAI_DESCRIPTION
        ' The state is trimmed first, so a padded "PE " still enables booking.
        Dim CanBook = _Row("PRO_STATE").ToString.Trim = "PE"
        BtnBook.Enabled = CanBook
        BtnRelease.Enabled = CanBook
        Search()
    End Sub

    ''' <summary>Reloads the free stock, the process's bookings of the item and its booked quantity.</summary>
    Private Sub Search()
        Try
            Using c As New ContextOutbound
                Dim Dao As New TinItemBookingsDao(c)
                ' Stock is narrowed the same way as on the order-line form, by owner, depot, item
                ' and criterion.
                DgvLpnItems.DataSource = Dao.LpnItemsToBook(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Line.MAI_ID, CStr(CmbCriteria.SelectedValue), TxtValue.Text.Trim)
                ' "P", a zero order id and the process id as text select the process's bookings of
                ' this item.
                DgvBookings.DataSource = Dao.Bookings("P", 0, Line.PRO_ID.ToString, Line.MAI_ID)
                ' First throws if the view has no row for this process and item; this method's
                ' handler shows that error.
                Dim Now_ = c.VOB_PROCESS_OUTORDERLINES_VO2.First(Function(l) l.PRO_ID = Line.PRO_ID AndAlso l.MAI_ID = Line.MAI_ID)
                Using r As New ResXResourceSet(My.Resources.langFile)
                    ' Both figures are reread from the view after each change, e.g. "10   <booked
                    ' label>: 4".
                    LblQtyValue.Text = String.Format("{0}   {1}: {2}", Now_.OOL_QTY, r.GetString("TobOutboundOrderLinesBookingQtyLbl"), Now_.LBK_QTY)
                End Using
            End Using
            ' The order-line form's ShowColumns is reused, so both forms share the same columns
            ' and header texts.
            CreateEditBookingOrderLineForm.ShowColumns(DgvLpnItems, {"LPN_CODE", "LPN_LOCATION", "LPI_LOT", "LPI_SERIAL", "LPI_EXPIRY_DATE", "LPI_QTY", "LPI_QTY_AVAILABLE"})
            CreateEditBookingOrderLineForm.ShowColumns(DgvBookings, {"LPN_CODE", "LPN_LOCATION", "LPI_LOT", "LPI_SERIAL", "LPB_QTY", "LPB_CREATED_BY"})
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search()
    End Sub

    Private Sub TxtQty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtQty.KeyPress
        e.Handled = Util.TxtOnlyNumber(e.KeyChar, Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
    End Sub

    Private Sub BtnBook_Click(sender As Object, e As EventArgs) Handles BtnBook.Click
        If DgvLpnItems.CurrentRow Is Nothing Then Return
        Dim Qty As Decimal
        Try
            ' As on the order-line form, unparsable text books a quantity of 0.
            Decimal.TryParse(TxtQty.Text, Qty)
            Using c As New ContextOutbound
                ' Unlike the order-line form, no SaveChanges follows; the context is only handed
                ' to BookProcess.
                Call New TinItemBookingsDao(c).BookProcess(Line.PRO_ID, CType(DgvLpnItems.CurrentRow.DataBoundItem, VIN_LPNITEMS_VO1).LPI_ID, Qty, ctx.UserName)
            End Using
            ' The box is cleared only after a successful booking.
            TxtQty.Clear()
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
        Search()
    End Sub

    Private Sub BtnRelease_Click(sender As Object, e As EventArgs) Handles BtnRelease.Click
        If DgvBookings.CurrentRow Is Nothing Then Return
        Try
            Using c As New ContextOutbound
                ' Release is keyed by the LPN item in LPB_LPNITEM_ID, not by booking id, so it
                ' targets the process's bookings of that LPN item.
                Call New TinItemBookingsDao(c).ReleaseProcess(Line.PRO_ID, CLng(DgvBookings.CurrentRow.Cells("LPB_LPNITEM_ID").Value), ctx.UserName)
            End Using
        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
        ' The grids are reloaded whether or not the release succeeded.
        Search()
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

End Class
