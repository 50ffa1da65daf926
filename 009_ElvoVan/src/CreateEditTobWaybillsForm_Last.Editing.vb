' Handles the editing actions of the waybill form. These cover choosing origin, delivery and
' destination cities through a lookup dialog, picking a packing slip that fills in order, customer
' and store data, and adding or removing waybill lines in the grid. The handlers share form-level
' state: the three city objects, oPackingSlip, oCustomer, WaybillsLines and hCaseTypes. Each pair
' of find and remove buttons is switched by a Show*Btns call, where 1 shows find and 2 shows
' remove. Grid edits, additions and deletions are written to the database straight away through
' the DAO calls, and the grid is then rebound from WaybillsLines.
Imports TorreVo.CCLUtilidades
Imports FensaLia

Partial Public Class CreateEditTobWaybillsForm_Last
    Inherits System.Windows.Forms.Form


#Region "Cities Delivery"
    ''' <summary>
    ''' Opens the city lookup and stores its result in oCitiesDelivery. Only a non-null city
    ''' confirmed with OK fills the label and swaps to the remove button. In every other case the
    ''' find button is shown again.
    ''' </summary>
    Private Sub BtnCities_Click(sender As Object, e As EventArgs) Handles BtnCitiesDelivery.Click
        Try
            Dim oForm As New FindTmtCitiesForm(ctx, ActionForm.QUERY, 0)
            oCitiesDelivery = oForm.ShowDialog()
            If (oCitiesDelivery IsNot Nothing AndAlso oForm.DialogResult = DialogResult.OK) Then
                LblCityDeliveryValue.Text = oCitiesDelivery.CIT_NAME
                ShowCitiesDeliveryBtns(2)
            Else
                ShowCitiesDeliveryBtns(1)
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the delivery city selection and its label, then puts the find button back.
    ''' </summary>
    Private Sub BtnCiteisSupr_Click(sender As Object, e As EventArgs) Handles BtnCitiesDeliverySupr.Click
        oCitiesDelivery = Nothing
        LblCityDeliveryValue.Text = ""
        ShowCitiesDeliveryBtns(1)
    End Sub

#End Region

    ''' <summary>
    ''' Serves both division text boxes. When TxtOnlyNumber returns True, setting Handled discards
    ''' the keystroke.
    ''' </summary>
    Private Sub TxtOwnerDiv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtOwnerDiv.KeyPress, TxtCustomerDiv.KeyPress
        Try
            e.Handled = TxtOnlyNumber(e.KeyChar, Nothing)
        Catch ex As Exception
            Throw
        End Try
    End Sub


#Region "Cities Origin"
    ''' <summary>
    ''' Hides both buttons first, so an Action other than 1 or 2 leaves neither visible. Any
    ''' exception here is swallowed.
    ''' </summary>
    Private Sub ShowCitiesSrcBtns(ByVal Action As Long)
        Try
            BtnCitiesSrc.Visible = False
            BtnCitiesSrcSupr.Visible = False
            Select Case Action
                Case 1  ' Find
                    BtnCitiesSrc.Visible = True
                Case 2  ' Supr
                    BtnCitiesSrcSupr.Visible = True
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Follows the same lookup pattern as the delivery city, but for the origin city and its label.
    ''' </summary>
    Private Sub BtnCitiesSrc_Click(sender As Object, e As EventArgs) Handles BtnCitiesSrc.Click
        Try
            Dim oForm As New FindTmtCitiesForm(ctx, ActionForm.QUERY, 0)
            oCitiesSrc = oForm.ShowDialog()
            If (oCitiesSrc IsNot Nothing AndAlso oForm.DialogResult = DialogResult.OK) Then
                LblCitySrcValue.Text = oCitiesSrc.CIT_NAME
                ShowCitiesSrcBtns(2)
            Else
                ShowCitiesSrcBtns(1)
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the origin city so the user can search again.
    ''' </summary>
    Private Sub BtnCitiesSrcSupr_Click(sender As Object, e As EventArgs) Handles BtnCitiesSrcSupr.Click
        oCitiesSrc = Nothing
        LblCitySrcValue.Text = ""
        ShowCitiesSrcBtns(1)
    End Sub

    ''' <summary>
    ''' Acts only when a customer has been loaded and Flat is set. Because And is used, both
    ''' conditions are evaluated. A valid non-zero store id fills the delivery city, phone and
    ''' address from that store. A zero or non-numeric selection clears the delivery city, phone and
    ''' address.
    ''' </summary>
    Private Sub CmbStores_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbStoresDelivery.SelectedIndexChanged
        If LblCustomerValue.Text <> "" And Flat Then
            If IsNumeric(CmbStoresDelivery.SelectedValue.ToString) AndAlso CmbStoresDelivery.SelectedValue.ToString <> "0" Then
                Dim str As TMT_STORES = TmtStoresDao.GetById(CmbStoresDelivery.SelectedValue)

                If str IsNot Nothing Then
                    ' The store's city replaces any delivery city the user picked earlier through
                    ' the lookup.
                    oCitiesDelivery = TmtCitiesDao.GetById(str.STR_CITY_ID)
                    LblCityDeliveryValue.Text = oCitiesDelivery.CIT_NAME
                    TxtPhoneDelivery.Text = str.STR_PHONE1
                    TxtAddressDelivery.Text = str.STR_ADDRESS
                    ShowCitiesDeliveryBtns(2)
                End If
            Else
                oCitiesDelivery = Nothing
                TxtPhoneDelivery.Text = ""
                TxtAddressDelivery.Text = ""
                ShowCitiesDeliveryBtns(1)
            End If
        End If


    End Sub

#End Region


#Region "Dgv"
    ''' <summary>
    ''' Delete is enabled only while the grid has rows. The row count is appended to a localized
    ''' label read from the language resource file.
    ''' </summary>
    Private Sub DgvOptions()
        'Linea para validar si hay algún registro en el DataGrid
        If (DataGridView1.Rows.Count > 0) Then
            'Si hay registros muestra la opción de Eliminar, de lo contrario no se muestra
            TlsDelete.Enabled = True
        Else
            TlsDelete.Enabled = False
        End If
        Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
            TlsDgvCount.Text = rm.GetString("AppRowCountLbl") & DataGridView1.RowCount
        End Using
    End Sub
    ''' <summary>
    ''' Acts on the first selected row only. The line is deleted in the database, then removed from
    ''' the in-memory list. Its LPN_CODE, when present, is also removed from hCaseTypes so both
    ''' collections stay in step.
    ''' </summary>
    Private Sub TlsDelete_Click(sender As Object, e As EventArgs) Handles TlsDelete.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            Dim oWayBillLine As VOB_WAYBILLS_LINES_VO1 = DataGridView1.SelectedRows.Item(0).DataBoundItem
            TobWayBillsLinesDao.Delete(oWayBillLine.WAL_ID, ctx.UserName)
            WaybillsLines.Remove(oWayBillLine)
            If oWayBillLine.LPN_CODE IsNot Nothing Then hCaseTypes.Remove(oWayBillLine.LPN_CODE)
            ' The grid is bound to an array copy of the list, so it shows changes to WaybillsLines
            ' only after this rebind.
            DataGridView1.DataSource = WaybillsLines.ToArray
            DgvOptions()
        End If
    End Sub

    ''' <summary>
    ''' Header cells (index -1) are skipped. The edited cell value is converted to Decimal and
    ''' copied onto the tracked entity found by WAL_ID, but only for the WAL_WEIGHT and WAL_QTY
    ''' columns. Update is still called for edits to other columns, in which case it saves the
    ''' entity unchanged.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            Dim oWayBillLineModified As VOB_WAYBILLS_LINES_VO1 = DataGridView1.Rows(e.RowIndex).DataBoundItem
            Dim value As Decimal = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            Dim oWayBillLine As TOB_WAYBILLS_LINES = Context.TOB_WAYBILLS_LINES.Find(oWayBillLineModified.WAL_ID)  'get the original value
            If DataGridView1.Columns(e.ColumnIndex).Name = "WAL_WEIGHT" Then oWayBillLine.WAL_WEIGHT = value
            If DataGridView1.Columns(e.ColumnIndex).Name = "WAL_QTY" Then oWayBillLine.WAL_QTY = value
            TobWayBillsLinesDao.Update(oWayBillLine, ctx.UserName)
        End If
    End Sub

    ''' <summary>
    ''' Fires when the grid cannot convert typed text into the cell's type and shows a localized
    ''' number error. Cancel stays False.
    ''' </summary>
    Private Sub DataGridView1_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
            MessageBox.Show(rm.GetString("TobOutboundDgvNumberError"), "Alert", MessageBoxButtons.OK)
            e.Cancel = False
        End Using
    End Sub
#End Region

#Region "PackingSlip"
    ''' <summary>
    ''' Works like the city button helpers but also ties TlsAdd to state 2. Lines can therefore be
    ''' added only after a packing slip has been selected.
    ''' </summary>
    Private Sub ShowPackingSlipBtns(ByVal Action As Long)
        Try
            BtnPackingSlip.Visible = False
            BtnPackingSlipSupr.Visible = False
            TlsAdd.Enabled = False

            Select Case Action
                Case 1  ' Find
                    BtnPackingSlip.Visible = True
                Case 2  ' Supr
                    BtnPackingSlipSupr.Visible = True
                    TlsAdd.Enabled = True
            End Select
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Copies the order fields into their labels. Exceptions are passed on to the caller.
    ''' </summary>
    Private Sub LoadOrderData(ByVal OutboundOrdersVo1 As VOB_OUTBOUND_ORDERS_VO1)
        Try
            LblOrderIdValue.Text = OutboundOrdersVo1.OBO_ID
            LblOrderValue.Text = OutboundOrdersVo1.OBO_ORDER
            LblOrderCustomerValue.Text = OutboundOrdersVo1.CST_NAME
            LblOrderStoreValue.Text = OutboundOrdersVo1.STR_NAME
            LblOrderNoteValue.Text = OutboundOrdersVo1.OBO_NOTE
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' The dialog returns a list and only its first slip is kept. Only a slip in state "PE" is
    ''' accepted. For an accepted slip, the order is loaded by owner, depot and order id, then its
    ''' customer, and the customer's stores fill both store combos. Delivery details are taken from
    ''' the order's own store.
    ''' </summary>
    Private Sub BtnPackingSlip_Click(sender As Object, e As EventArgs) Handles BtnPackingSlip.Click
        Try
            Dim oForm As New FindTinPackingSlipForm(ctx, Nothing, False)
            Dim oTmp As List(Of VOB_OUTBOUND_PACKINGSLIP_VO1) = oForm.ShowDialog()
            ' Both sides of And are evaluated here. If the dialog is cancelled, oPackingSlip keeps
            ' its previous value.
            If (oTmp IsNot Nothing) And (oForm.DialogResult = DialogResult.OK) Then
                oPackingSlip = oTmp(0)
            End If
            ' The DialogResult is checked again so that a cancelled dialog always returns to the
            ' find button, even when an earlier slip is still set.
            If (oPackingSlip IsNot Nothing AndAlso oForm.DialogResult = DialogResult.OK) Then
                If oPackingSlip.TPS_STATE = "PE" Then
                    LblPackingSlipValue.Text = oPackingSlip.TPS_ID
                    LblPackingSlipDateValue.Text = oPackingSlip.TPS_DATE
                    LblIssuerValue.Text = oPackingSlip.TPS_ISSUER
                    LblReceiverValue.Text = oPackingSlip.TPS_RECEIVER

                    ' Order Data


                    Dim OutboundOrdersVo1 As VOB_OUTBOUND_ORDERS_VO1
                    OutboundOrdersVo1 = TobOutboundOrdersDao.GetVo1ByKey(oPackingSlip.TPS_OWNER_ID, oPackingSlip.TPS_DEPOT_ID, oPackingSlip.TPS_ORDER_ID)
                    LoadOrderData(OutboundOrdersVo1)
                    ShowPackingSlipBtns(2)

                    ' The same order lookup is repeated to set the form field oOutboundOrdersVo1.
                    oOutboundOrdersVo1 = TobOutboundOrdersDao.GetVo1ByKey(oPackingSlip.TPS_OWNER_ID, oPackingSlip.TPS_DEPOT_ID, oPackingSlip.TPS_ORDER_ID)
                    oCustomer = TmtCustomersDao.GetByIdVo1(OutboundOrdersVo1.OBO_CUSTOMER_ID)
                    Dim oStoresVo As List(Of TMT_STORES_VL) = TmtStoresDao.GetCList(oCustomer.CST_ID)
                    ' Each combo gets its own ToArray copy. They are separate data sources, so
                    ' each keeps its own current item and selecting in one does not move the
                    ' other.
                    CmbStoresDelivery.DataSource = oStoresVo.ToArray
                    CmbStoresDelivery.DisplayMember = "STR_NAME"
                    CmbStoresDelivery.ValueMember = "STR_ID"
                    ' Selecting the order's store may raise SelectedIndexChanged. The customer
                    ' label is filled only further down, so on a first load that handler skips its
                    ' work. The delivery details are then set explicitly from the order's store.
                    CmbStoresDelivery.SelectedValue = OutboundOrdersVo1.OBO_STORE_ID
                    CmbStoreDst.DataSource = oStoresVo.ToArray
                    CmbStoreDst.DisplayMember = "STR_NAME"
                    CmbStoreDst.ValueMember = "STR_ID"
                    ' The destination store defaults to the first store of the customer.
                    CmbStoreDst.SelectedIndex = 0

                    LblCustomerValue.Text = oCustomer.CST_NAME
                    TxtCustomerUid.Text = oCustomer.CST_UID
                    ShowCharBtns(2)

                    ' Fills the delivery city, phone and address from the store on the order,
                    ' whatever the delivery combo's handler did earlier.
                    Dim oStr As TMT_STORES = TmtStoresDao.GetById(OutboundOrdersVo1.OBO_STORE_ID)
                    oCitiesDelivery = TmtCitiesDao.GetById(oStr.STR_CITY_ID)
                    LblCityDeliveryValue.Text = oCitiesDelivery.CIT_NAME
                    TxtPhoneDelivery.Text = oStr.STR_PHONE1
                    TxtAddressDelivery.Text = oStr.STR_ADDRESS
                    ShowCitiesDeliveryBtns(2)

                Else
                    ' A slip in any state other than "PE" is dropped and a localized alert is
                    ' shown. The button state is left unchanged.
                    oPackingSlip = Nothing
                    Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
                        MessageBox.Show(rm.GetString("TobWaybillsPackingSlipStateAlert"), rm.GetString("TobWaybillsMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    End Using
                End If

            Else
                ShowPackingSlipBtns(1)
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the slip and order labels, then deletes every waybill line shown in the grid, both in
    ''' the database and in the list. Finally it binds an empty list and refreshes the delete option
    ''' and row count.
    ''' </summary>
    Private Sub BtnPackingSlipSupr_Click(sender As Object, e As EventArgs) Handles BtnPackingSlipSupr.Click
        oPackingSlip = Nothing
        LblPackingSlipValue.Text = ""
        LblPackingSlipDateValue.Text = ""
        LblIssuerValue.Text = ""
        LblReceiverValue.Text = ""
        LblOrderIdValue.Text = ""
        LblOrderValue.Text = ""
        LblOrderCustomerValue.Text = ""
        LblOrderStoreValue.Text = ""
        LblOrderNoteValue.Text = ""
        ShowPackingSlipBtns(1)
        ' WayBillLine Remove
        For Each dtgRow As DataGridViewRow In DataGridView1.Rows
            Dim oWayBillLine As VOB_WAYBILLS_LINES_VO1 = dtgRow.DataBoundItem
            TobWayBillsLinesDao.Delete(oWayBillLine.WAL_ID, ctx.UserName)
            WaybillsLines.Remove(oWayBillLine)
            If oWayBillLine.LPN_CODE IsNot Nothing Then hCaseTypes.Remove(oWayBillLine.LPN_CODE)
        Next
        DataGridView1.DataSource = New List(Of VOB_WAYBILLS_LINES_VO1)
        ' Clearing after the per-line removals also drops any case-type keys that did not belong
        ' to a grid row.
        hCaseTypes.Clear()
        DgvOptions()
    End Sub

#End Region

#Region "Cities Dst"

    ''' <summary>
    ''' Uses the same visibility pattern for the destination city buttons.
    ''' </summary>
    Private Sub ShowCitiesDstBtns(ByVal Action As Long)
        Try
            BtnCitiesDst.Visible = False
            BtnCitiesDstSupr.Visible = False
            Select Case Action
                Case 1  ' Find
                    BtnCitiesDst.Visible = True
                Case 2  ' Supr
                    BtnCitiesDstSupr.Visible = True
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The inner Catch reports lookup errors to the user. The outer Catch only rethrows.
    ''' </summary>
    Private Sub BtnCitiesDst_Click(sender As Object, e As EventArgs) Handles BtnCitiesDst.Click
        Try
            Try
                Dim oForm As New FindTmtCitiesForm(ctx, ActionForm.QUERY, 0)
                oCitiesDst = oForm.ShowDialog()
                If (oCitiesDst IsNot Nothing AndAlso oForm.DialogResult = DialogResult.OK) Then
                    LblCityDstValue.Text = oCitiesDst.CIT_NAME
                    ShowCitiesDstBtns(2)
                Else
                    ShowCitiesDstBtns(1)
                End If
            Catch ex As Exception
                ShowError(ex)
            End Try
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Clears the destination city and restores its find button.
    ''' </summary>
    Private Sub BtnCitiesDstSupr_Click(sender As Object, e As EventArgs) Handles BtnCitiesDstSupr.Click
        Try
            oCitiesDst = Nothing
            LblCityDstValue.Text = ""
            ShowCitiesDstBtns(1)
        Catch ex As Exception
            Throw
        End Try
    End Sub


#End Region


    ''' <summary>
    ''' Both menu items add a line for the case picked in the dialog. The new line takes its id from
    ''' TobWayBillsDao.GetUID, links to the waybill through o.WAY_ID, copies width, height, depth
    ''' and volume from the case, and starts with quantity and weight at 0.
    ''' </summary>
    Private Sub ProcessToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProcessToolStripMenuItem.Click, PackingToolStripMenuItem.Click
        Try
            Dim oForm As New TobWaybillsSelectCaseForm(ctx)
            Dim oCase As TMT_CASES = oForm.ShowDialog()
            If (oCase IsNot Nothing AndAlso oForm.DialogResult = DialogResult.OK) Then
                ' Creates the list on first use so that adding a line works on an empty form.
                If WaybillsLines Is Nothing Then WaybillsLines = New List(Of VOB_WAYBILLS_LINES_VO1)

                Dim oWaybillsLines As New TOB_WAYBILLS_LINES

                oWaybillsLines.WAL_ID = TobWayBillsDao.GetUID
                oWaybillsLines.WAL_WAYPACKINGSLIP_ID = o.WAY_ID
                oWaybillsLines.WAL_CASE_ID = oCase.CSE_ID
                oWaybillsLines.WAL_WIDTH = oCase.CSE_WIDTH
                oWaybillsLines.WAL_HEIGHT = oCase.CSE_HEIGHT
                oWaybillsLines.WAL_DEPTH = oCase.CSE_DEPTH
                oWaybillsLines.WAL_VOLUME = oCase.CSE_VOLUME
                oWaybillsLines.WAL_QTY = 0
                oWaybillsLines.WAL_WEIGHT = 0
                ' The line is saved before it is added to the list. If Create throws, nothing is
                ' added and the error is shown.
                TobWayBillsLinesDao.Create(oWaybillsLines, ctx.UserName)

                ' The view object mirrors the saved entity and adds the case description for
                ' display in the grid.
                Dim oWaybillsLinesVo1 As New VOB_WAYBILLS_LINES_VO1
                oWaybillsLinesVo1.WAL_ID = oWaybillsLines.WAL_ID
                oWaybillsLinesVo1.WAL_WAYPACKINGSLIP_ID = oWaybillsLines.WAL_WAYPACKINGSLIP_ID
                oWaybillsLinesVo1.WAL_CASE_ID = oWaybillsLines.WAL_CASE_ID
                oWaybillsLinesVo1.CSE_DESCRIPTION = oCase.CSE_DESCRIPTION
                oWaybillsLinesVo1.WAL_WIDTH = oWaybillsLines.WAL_WIDTH
                oWaybillsLinesVo1.WAL_HEIGHT = oWaybillsLines.WAL_HEIGHT
                oWaybillsLinesVo1.WAL_DEPTH = oWaybillsLines.WAL_DEPTH
                oWaybillsLinesVo1.WAL_VOLUME = oWaybillsLines.WAL_VOLUME
                WaybillsLines.Add(oWaybillsLinesVo1)
                DataGridView1.DataSource = WaybillsLines.ToArray
                DgvOptions()
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Limits the serial box to numeric input through TxtOnlyNumber. Any error is ignored, so the
    ''' key is accepted.
    ''' </summary>
    Private Sub TxtSerial_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSerial.KeyPress
        Try
            e.Handled = TxtOnlyNumber(e.KeyChar, Nothing)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Does for the destination store what the delivery store handler does: under the same customer
    ''' and Flat guard, a valid store fills the destination city, phone and address, and otherwise
    ''' they are cleared.
    ''' </summary>
    Private Sub CmbStoreDst_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbStoreDst.SelectedIndexChanged
        If LblCustomerValue.Text <> "" And Flat Then
            If IsNumeric(CmbStoreDst.SelectedValue.ToString) AndAlso CmbStoreDst.SelectedValue.ToString <> "0" Then
                Dim str As TMT_STORES = TmtStoresDao.GetById(CmbStoreDst.SelectedValue)

                If str IsNot Nothing Then
                    oCitiesDst = TmtCitiesDao.GetById(str.STR_CITY_ID)
                    LblCityDstValue.Text = oCitiesDst.CIT_NAME
                    TxtPhoneDst.Text = str.STR_PHONE1
                    TxtAddressDst.Text = str.STR_ADDRESS
                    ShowCitiesDstBtns(2)
                End If
            Else
                oCitiesDst = Nothing
                TxtPhoneDst.Text = ""
                TxtAddressDst.Text = ""
                ShowCitiesDstBtns(1)
            End If
        End If
    End Sub
End Class
