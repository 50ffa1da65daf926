' Edits the lines and header details of an outbound order in a form. Lines are added, substituted
' and deleted through TobOutboundOrderLinesDao, which writes each change to the database at once.
' Each change is mirrored in two in-memory collections: OolItems, which feeds DataGridView1, and
' hItems, keyed by item ID, which blocks duplicate items. Cell edits are written back to the
' entity found through Context, and CountQty then refreshes the total quantity label. The
' customer, store and city pickers fill combos and labels and swap each pick button for its clear
' button. ActionSave confirms the save, calls Save and may close the form.
Imports System.Windows.Forms
Imports System.Windows
Imports System.Resources
Imports FensaLia
Imports VB = Microsoft.VisualBasic

Partial Public Class CreateEditTobOutboundOrdersForm_Mod
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the item finder for the current owner. Each chosen item not already on the order
    ''' becomes a stored line and a matching grid row. Every duplicate gets its own message while
    ''' the loop goes on with the rest, and the total is recounted once after the loop.
    ''' </summary>
    Private Sub TlsAdd_Click() Handles TlsAdd.Click

        Try

            Dim oItemsList As List(Of VMT_ITEMS_VO2)
            Dim oOoliVo As VOB_OUTBOUND_ORDERLINES_VO1
            Dim oOolTo As TOB_OUTBOUND_ORDERLINES

            Dim nQty As Decimal

            Dim oFindTmtItemsForm As New FindTmtItemsForm(ctx, ctx.Owner.OWN_ID)
            ' This ShowDialog returns the selected item list rather than a DialogResult, so the
            ' form's DialogResult is checked separately below and a list returned on cancel is
            ' ignored.
            oItemsList = oFindTmtItemsForm.ShowDialog()

            If oItemsList IsNot Nothing AndAlso oItemsList.Count > 0 AndAlso oFindTmtItemsForm.DialogResult = DialogResult.OK Then
                Dim oItemVo As VMT_ITEMS_VO2
                For Each oItemVo In oItemsList
                    ' hItems is keyed by item ID, so this check stops the same item from being
                    ' added as a second line on the order.
                    If Not hItems.Contains(oItemVo.MAI_ID) Then

                        ' The list is created on first use so adding works even when no line list
                        ' exists yet.
                        If OolItems Is Nothing Then OolItems = New List(Of VOB_OUTBOUND_ORDERLINES_VO1)

                        oOolTo = New TOB_OUTBOUND_ORDERLINES
                        oOolTo.OOL_OUTORDER_ID = Order.OBO_ID
                        oOolTo.OOL_ITEM_ID = oItemVo.MAI_ID

                        ' With no available quantity the line starts at 0 and the case count stays
                        ' unset. Otherwise it starts at the full available quantity, and the case
                        ' count is quantity over packaging rounded to 6 decimals: 25 units with
                        ' packaging 12 give 2.083333.
                        If oItemVo.MAI_QTY_AVAILABLE Is Nothing Then
                            oOolTo.OOL_QTY = 0
                        Else
                            oOolTo.OOL_QTY = oItemVo.MAI_QTY_AVAILABLE
                            nQty = oOolTo.OOL_QTY / oItemVo.MAI_PACKAGING
                            oOolTo.OOL_QTY_CS = Math.Round(nQty, 6)
                        End If

                        oOolTo.OOL_PACKAGING = oItemVo.MAI_PACKAGING
                        ' New lines start with nothing booked and state "A", the same values
                        ' TlsSubstitute_Click uses.
                        oOolTo.OOL_QTY_BOOKED = 0
                        oOolTo.OOL_STATE = "A"
                        oOolTo.OOL_UOM_ID = oItemVo.MAI_UOM_HANDLING_ID

                        ' The line is stored before the view row is built, because the view row
                        ' takes OOL_ID from oOolTo after this call, and that ID is the key used
                        ' later by delete and by cell edits.
                        TobOutboundOrderLinesDao.Create(oOolTo, ctx.UserName)

                        ' The grid object copies the stored quantities from the new entity and
                        ' fixes the delivery case count at 0.
                        oOoliVo = New VOB_OUTBOUND_ORDERLINES_VO1
                        oOoliVo.OOL_ID = oOolTo.OOL_ID
                        oOoliVo.OOL_ITEM_ID = oItemVo.MAI_ID
                        oOoliVo.OOL_ITEM_ID = oItemVo.MAI_ID
                        oOoliVo.OOL_UOM_ID = oItemVo.MAI_UOM_HANDLING_ID
                        oOoliVo.MAI_SKU = oItemVo.MAI_SKU
                        oOoliVo.OOL_QTY = oOolTo.OOL_QTY
                        oOoliVo.OOL_QTY_CS = oOolTo.OOL_QTY_CS
                        oOoliVo.OOL_QTY_BOOKED = oOolTo.OOL_QTY_BOOKED
                        oOoliVo.OOL_QTY_PICKED = oOolTo.OOL_QTY_PICKED
                        oOoliVo.OOL_QTY_PACKED = oOolTo.OOL_QTY_PACKED
                        oOoliVo.OOL_QTY_DELIVERY = oOolTo.OOL_QTY_DELIVERY
                        oOoliVo.OOL_QTY_DELIVERY_CS = 0
                        oOoliVo.MAI_DESCRIPTION = oItemVo.MAI_DESCRIPTION
                        oOoliVo.UOM_DESCRIPTION = oItemVo.UOM_PR_DESCRIPTION
                        oOoliVo.OOL_PACKAGING = oOolTo.OOL_PACKAGING

                        ' Both collections are updated together: OolItems drives the grid and
                        ' hItems guards against duplicates. TlsDelete_Click removes the line from
                        ' both.
                        OolItems.Add(oOoliVo)
                        hItems.Add(oItemVo.MAI_ID, oOoliVo)

                        ' The grid is rebound to a fresh array each time, so changes to OolItems
                        ' show only after a rebind. Focus then moves to the quantity cell of the
                        ' new last row so the user can type the amount. DgvOptions is called after
                        ' every rebind in this class.
                        DataGridView1.DataSource = OolItems.ToArray
                        DataGridView1.CurrentCell = DataGridView1.Rows(OolItems.Count - 1).Cells("OOL_QTY")

                        DgvOptions()

                    Else
                        ' Message texts come from the language resource file, opened and disposed
                        ' around each use.
                        Using resFile As New System.Resources.ResXResourceSet(My.Resources.langFile)
                            MessageBox.Show(resFile.GetString("TobOutboundOrdersRepeatItemAlert"), resFile.GetString("TibInboundOrdersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End Using
                    End If
                Next

                CountQty()

            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes only the first selected row. It is removed from the database first, then from
    ''' OolItems and from hItems by its item ID, which lets that item be added again, and then the
    ''' grid is rebound.
    ''' </summary>
    Private Sub TlsDelete_Click() Handles TlsDelete.Click

        Try

            If Me.DataGridView1.SelectedRows.Count > 0 Then

                Dim oObj As VOB_OUTBOUND_ORDERLINES_VO1
                oObj = DataGridView1.SelectedRows(0).DataBoundItem

                TobOutboundOrderLinesDao.Delete(oObj.OOL_ID, ctx.UserName)

                OolItems.Remove(oObj)
                hItems.Remove(oObj.OOL_ITEM_ID)

                DataGridView1.DataSource = OolItems.ToArray

                DgvOptions()

            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Writes one edited cell back to the stored line and saves it with Update. A quantity edit
    ''' also recomputes the case count: 48 with packaging 12 gives 4. A price or tax edit refreshes
    ''' the price-with-tax cell as their sum: taxes 1.90 with a price edited to 10 gives 11.90.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) _
        Handles DataGridView1.CellValueChanged

        Try

            ' Events for header positions (index -1) skip the save, but the total is still
            ' recounted below.
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then

                ' The cell is read as text and converted per column. A value that cannot be
                ' converted throws and ends in the message box in the catch.
                Dim value As String = CType(DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, String)

                Dim oObj As VOB_OUTBOUND_ORDERLINES_VO1
                oObj = DataGridView1.Rows(e.RowIndex).DataBoundItem

                Dim oTOo As TOB_OUTBOUND_ORDERLINES
                oTOo = Context.TOB_OUTBOUND_ORDERLINES.Find(oObj.OOL_ID)

                ' Stored taxes and price default to 0 when null. They are read from the entity
                ' before this edit is applied, so each sum below pairs the new value with the
                ' other stored part.
                Dim OOL_TAXES As Decimal = 0.0
                If oTOo.OOL_TAXES IsNot Nothing Then OOL_TAXES = oTOo.OOL_TAXES

                Dim OOL_PRICE As Decimal = 0
                If oTOo.OOL_PRICE IsNot Nothing Then OOL_PRICE = oTOo.OOL_PRICE

                Dim nQty As Decimal

                ' Columns are matched by name through their current index. Any column without a
                ' Case, such as OOL_QTY_CS, falls through, and the entity is saved unchanged.
                Select Case e.ColumnIndex
                    Case DataGridView1.Columns("OOL_ENABLED").Index
                        oTOo.OOL_ENABLED = value
                    Case DataGridView1.Columns("OOL_QTY").Index
                        ' A negative quantity leaves the entity's quantity and case count as they
                        ' were, but Update below still runs.
                        If CType(value, Double) >= 0 Then
                            oTOo.OOL_QTY = Decimal.Parse(value)
                            nQty = CType(value, Double) / Convert.ToDouble(oTOo.OOL_PACKAGING)
                            oTOo.OOL_QTY_CS = Math.Round(nQty, 6)
                            ' Setting this cell raises CellValueChanged again for OOL_QTY_CS,
                            ' which matches no Case, so the nested call only re-saves and
                            ' recounts.
                            DataGridView1.Rows(e.RowIndex).Cells("OOL_QTY_CS").Value = oTOo.OOL_QTY_CS
                        End If
                    Case DataGridView1.Columns("OOL_PRICE").Index
                        oTOo.OOL_PRICE = CType(value, Decimal)
                        ' Setting the price-with-tax cell raises this handler again for that
                        ' column, so the sum is also stored in OOL_PRICETAX by the Case below.
                        DataGridView1.Rows(e.RowIndex).Cells("OOL_PRICETAX").Value = OOL_TAXES + Decimal.Parse(value)
                    Case DataGridView1.Columns("OOL_TAXES").Index
                        oTOo.OOL_TAXES = CType(value, Decimal)
                        DataGridView1.Rows(e.RowIndex).Cells("OOL_PRICETAX").Value = Decimal.Parse(value) + OOL_PRICE
                    Case DataGridView1.Columns("OOL_PRICETAX").Index
                        oTOo.OOL_PRICETAX = CType(value, Decimal)
                    Case DataGridView1.Columns("OOL_VALUE").Index
                        oTOo.OOL_VALUE = CType(value, Decimal)
                    Case DataGridView1.Columns("OOL_REFERENCE").Index
                        oTOo.OOL_REFERENCE = value
                End Select

                TobOutboundOrderLinesDao.Update(oTOo, ctx.UserName)

            End If

            CountQty()

        Catch ex As Exception
            ' Errors here appear as a plain message box with the raw exception text, not through
            ' ShowError as in the other handlers.
            MessageBox.Show(ex.Message, "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Sums the OOL_QTY cell of every grid row into the total label: rows of 10, 2.5 and 0 give
    ''' 12.5. A blank or non-numeric cell makes Parse throw, and the rethrow hands the error to the
    ''' calling handler.
    ''' </summary>
    Private Sub CountQty()

        Try
            Dim val As Decimal = 0
            Dim row As DataGridViewRow
            For Each row In DataGridView1.Rows
                val += Decimal.Parse(row.Cells("OOL_QTY").Value)
            Next
            LblTotalValue.Text = val
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Toggles the customer buttons: 1 shows the pick button, 2 shows the clear button, and any
    ''' other value hides both because both are hidden first.
    ''' </summary>
    Private Sub ShowCharBtns(ByVal Action As Long)

        Try
            Me.BtnCustomers.Visible = False
            Me.BtnCustomersSupr.Visible = False

            Select Case Action
                Case 1
                    Me.BtnCustomers.Visible = True
                Case 2
                    Me.BtnCustomersSupr.Visible = True
            End Select
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Opens the customer finder, whose ShowDialog returns the chosen customer. oCustomer is
    ''' overwritten only when the finder returns one, so after a cancel any earlier customer is kept
    ''' while the Else still shows the pick button.
    ''' </summary>
    Private Sub BtnCustomers_Click() Handles BtnCustomers.Click

        Try

            Dim oCustomerVo As VMT_CUSTOMERS_VO1

            Dim oFormFind = New TmtCustomersFindForm(ctx)
            oCustomerVo = oFormFind.ShowDialog()

            If oCustomerVo IsNot Nothing Then oCustomer = oCustomerVo

            If oCustomer IsNot Nothing AndAlso oFormFind.DialogResult = DialogResult.OK Then
                LblCustomerValue.Text = ""
                LblNitValue.Text = ""

                ' Both store combos load the customer's stores through separate GetCList calls,
                ' and the first store is selected when there are any. The customer label was
                ' blanked just above and is filled only after this, so the store handlers' guard
                ' skips filling store details during this load.
                CmbStores.DataSource = TmtStoresDao.GetCList(oCustomer.CST_ID).ToArray
                CmbStores.DisplayMember = "STR_NAME"
                CmbStores.ValueMember = "STR_ID"
                If CmbStores.Items.Count > 0 Then CmbStores.SelectedIndex = 0


                CmbStores2.DataSource = TmtStoresDao.GetCList(oCustomer.CST_ID).ToArray
                CmbStores2.DisplayMember = "STR_NAME"
                CmbStores2.ValueMember = "STR_ID"
                If CmbStores2.Items.Count > 0 Then CmbStores2.SelectedIndex = 0

                LblCustomerValue.Text = oCustomer.CST_NAME
                LblNitValue.Text = oCustomer.CST_UID

                ShowCharBtns(2)

            Else
                ShowCharBtns(1)
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the customer and everything derived from it. Both combos are bound to empty arrays
    ''' and both stores' city, phone and address are blanked before the pick button is shown again.
    ''' </summary>
    Private Sub BtnCustomersSupr_Click() Handles BtnCustomersSupr.Click

        oCustomer = Nothing
        LblCustomerValue.Text = ""
        LblNitValue.Text = ""

        CmbStores.DataSource = (New List(Of TMT_STORES_VL)).ToArray
        LblStoreCityValue.Text = ""
        TxtStorePhone.Text = ""
        TxtStoreAddress.Text = ""

        CmbStores2.DataSource = (New List(Of TMT_STORES_VL)).ToArray
        LblStore2CityValue.Text = ""
        TxtStore2Phone.Text = ""
        TxtStore2Address.Text = ""


        ShowCharBtns(1)

    End Sub

    ''' <summary>
    ''' Handles grid conversion errors by showing the localized number message and then recounting
    ''' the total.
    ''' </summary>
    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) _
        Handles DataGridView1.DataError

        Using resFile As New System.Resources.ResXResourceSet(My.Resources.langFile)
            MessageBox.Show(resFile.GetString("TobOutboundDgvNumberError"), "Alert", MessageBoxButtons.OK)
            e.Cancel = False
            CountQty()
        End Using

    End Sub

    ''' <summary>
    ''' Runs only when FlatLoad is set and ValidateForm passes. Users whose resource list lacks
    ''' AccessEditOutboundOrder have the order validated through TobOutboundOrdersDao before the
    ''' Yes/No prompt, so that call runs even if they then answer No.
    ''' </summary>
    Private Sub ActionSave(ByVal Close As Boolean)
        Try
            If FlatLoad AndAlso ValidateForm() Then

                Using resFile As New System.Resources.ResXResourceSet(My.Resources.langFile)

                    Dim msg As String
                    ' IIf reads both resource strings and keeps the one for the current Action:
                    ' CREAR picks the first text, and any other Action picks the second.
                    msg = IIf(Action = ActionForm.CREAR, resFile.GetString("TobOutboundOrdersMsgBoxConfirm1Alert"), resFile.GetString("TobOutboundOrdersMsgBoxConfirm2Alert"))
                    Dim ss As List(Of String) = ServiceOutbound.TscResourcesByUserList(ctx.UserName.ToString)
                    If Not ss.Contains(AccessEditOutboundOrder) Then
                        TobOutboundOrdersDao.Validate(Me.Order.OBO_ID, ctx.UserName)
                    End If

                    If MessageBox.Show(msg, resFile.GetString("TobOutboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                        ' Save runs only after a Yes. The result message follows Action, and the
                        ' Close flag from the button decides whether the form closes with OK.
                        Save()

                        Select Case Me.Action
                            Case ActionForm.CREAR
                                MessageBox.Show(resFile.GetString("TobOutboundOrdersCreatedAlert"), resFile.GetString("TobOutboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                            Case ActionForm.EDITAR
                                MessageBox.Show(resFile.GetString("TobOutboundOrdersEditedAlert"), resFile.GetString("TobOutboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End Select

                        If Close Then
                            Me.DialogResult = DialogResult.OK
                            Me.Close()
                        End If

                    End If

                End Using

            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Both save buttons share ActionSave and differ only in whether the form closes afterwards.
    ''' </summary>
    Private Sub BtnSaveAndClose_Click() Handles BtnSaveAndClose.Click
        ActionSave(True)
    End Sub

    Private Sub BtnSave_Click() Handles BtnSave.Click
        ActionSave(False)
    End Sub

    Private Sub TxtPriority_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPriority.KeyPress
        ' The key is swallowed whenever TxtOnlyNumber returns True, because Handled stops the
        ' TextBox from taking it.
        e.Handled = TxtOnlyNumber(e.KeyChar, Nothing)
    End Sub

    Private Sub ShowStoreCitiesBtns(ByVal Action As Long)
        'Muestra u Oculta los botones de navegación
        Try
            ' Both buttons are hidden first, so any value other than 1 or 2 leaves both hidden.
            ' Errors here are swallowed, while ShowCharBtns rethrows them.
            Me.BtnStoreCities.Visible = False
            Me.BtnStoreCitiesSupr.Visible = False

            Select Case Action
                Case 1
                    Me.BtnStoreCities.Visible = True
                Case 2
                    Me.BtnStoreCitiesSupr.Visible = True
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The finder's return value is stored in oStoreCities before the OK check. The city label and
    ''' the clear button appear only when a city came back with OK, and otherwise the pick button is
    ''' shown.
    ''' </summary>
    Private Sub BtnStoreCities_Click() Handles BtnStoreCities.Click

        Try

            Dim frmFindStoreCities = New FindTmtCitiesForm(ctx, ActionForm.QUERY, False)
            oStoreCities = frmFindStoreCities.ShowDialog()

            If oStoreCities IsNot Nothing AndAlso frmFindStoreCities.DialogResult = DialogResult.OK Then

                LblStoreCityValue.Text = oStoreCities.CIT_NAME
                ShowStoreCitiesBtns(2)

            Else
                ShowStoreCitiesBtns(1)
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the first store's city and shows its pick button again.
    ''' </summary>
    Private Sub BtnStoreCitiesSupr_Click() Handles BtnStoreCitiesSupr.Click

        oStoreCities = Nothing
        LblStoreCityValue.Text = ""
        ShowStoreCitiesBtns(1)

    End Sub

    ''' <summary>
    ''' Fills the first store's city, phone and address from the selected store and shows the city
    ''' clear button. It runs only after FlatLoad is set and a customer is shown, and a selected
    ''' value of "0" is skipped. It sets the same oStoreCities field as the city finder, so the most
    ''' recent of the two wins.
    ''' </summary>
    Private Sub CmbStores_SelectedValueChanged() Handles CmbStores.SelectedValueChanged

        If FlatLoad AndAlso LblCustomerValue.Text <> "" Then
            If CmbStores.SelectedValue <> "0" Then
                Dim oTmtStores As TMT_STORES = Me.TmtStoresDao.GetById(CmbStores.SelectedValue)
                oStoreCities = Me.TmtCitiesDao.GetById(oTmtStores.STR_CITY_ID)

                LblStoreCityValue.Text = oStoreCities.CIT_NAME
                TxtStorePhone.Text = oTmtStores.STR_PHONE1
                TxtStoreAddress.Text = oTmtStores.STR_ADDRESS

                ShowStoreCitiesBtns(2)
            End If
        End If

    End Sub

    Private Sub ShowStore2CitiesBtns(ByVal Action As Long)
        'Muestra u Oculta los botones de navegación
        Try

            ' Same toggle as ShowStoreCitiesBtns, applied to the second store's city buttons.
            Me.BtnStore2Cities.Visible = False
            Me.BtnStore2CitiesSupr.Visible = False

            Select Case Action
                Case 1
                    Me.BtnStore2Cities.Visible = True
                Case 2
                    Me.BtnStore2CitiesSupr.Visible = True
            End Select

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mirrors BtnStoreCities_Click for the second store, storing the finder's return value in
    ''' oStore2Cities.
    ''' </summary>
    Private Sub BtnStore2Cities_Click() Handles BtnStore2Cities.Click

        Try

            Dim frmFindStore2Cities = New FindTmtCitiesForm(ctx, ActionForm.QUERY, False)
            oStore2Cities = frmFindStore2Cities.ShowDialog()

            If oStore2Cities IsNot Nothing AndAlso frmFindStore2Cities.DialogResult = DialogResult.OK Then

                LblStore2CityValue.Text = oStore2Cities.CIT_NAME
                ShowStore2CitiesBtns(2)

            Else
                ShowStore2CitiesBtns(1)
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the second store's city and shows its pick button again.
    ''' </summary>
    Private Sub BtnStore2CitiesSupr_Click() Handles BtnStore2CitiesSupr.Click

        oStore2Cities = Nothing
        LblStore2CityValue.Text = ""
        ShowStore2CitiesBtns(1)

    End Sub

    ''' <summary>
    ''' Mirrors CmbStores_SelectedValueChanged for the second store combo, with the same guard
    ''' written as nested Ifs.
    ''' </summary>
    Private Sub CmbStores2_SelectedValueChanged() Handles CmbStores2.SelectedValueChanged

        If FlatLoad Then
            If LblCustomerValue.Text <> "" Then
                If CmbStores2.SelectedValue <> "0" Then
                    Dim oTmtStores As TMT_STORES = Me.TmtStoresDao.GetById(CmbStores2.SelectedValue)
                    oStore2Cities = Me.TmtCitiesDao.GetById(oTmtStores.STR_CITY_ID)

                    LblStore2CityValue.Text = oStore2Cities.CIT_NAME
                    TxtStore2Phone.Text = oTmtStores.STR_PHONE1
                    TxtStore2Address.Text = oTmtStores.STR_ADDRESS

                    ShowStore2CitiesBtns(2)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shows the 1-based position of the current row and the row count through a localized format:
    ''' the third of 7 rows passes 3 and 7.
    ''' </summary>
    Private Sub DataGridView1_Click() Handles DataGridView1.Click

        If Me.DataGridView1.CurrentCell Is Nothing Then Exit Sub

        Dim RowIndex As Long
        RowIndex = Me.DataGridView1.CurrentCell.RowIndex

        Using resFile As New System.Resources.ResXResourceSet(My.Resources.langFile)
            Me.TlsDgvCount.Text = String.Format(resFile.GetString("TobOutboundOrderRowSelected"), RowIndex + 1, DataGridView1.RowCount)
        End Using

    End Sub

    ''' <summary>
    ''' Replaces the selected line with substitutes chosen in the substitute finder, which receives
    ''' that line. Each new item becomes a stored line that inherits the original's reference, value
    ''' and enabled flag when they are set. The original line is not deleted here.
    ''' </summary>
    Private Sub TlsSubstitute_Click() Handles TlsSubstitute.Click

        Try

            If Me.DataGridView1.SelectedRows.Count > 0 Then

                Dim oOoliVo As VOB_OUTBOUND_ORDERLINES_VO1
                oOoliVo = Me.DataGridView1.SelectedRows(0).DataBoundItem

                Dim oItemsList As List(Of VMT_ITEMS_VO2)
                Dim oOolVo As VOB_OUTBOUND_ORDERLINES_VO1
                Dim oOolTo As TOB_OUTBOUND_ORDERLINES

                Dim oFindItemsForm As New FindSubstituteItemsForm(ctx, ctx.Owner.OWN_ID, oOoliVo)
                oItemsList = oFindItemsForm.ShowDialog()

                If oItemsList IsNot Nothing AndAlso oItemsList.Count > 0 AndAlso oFindItemsForm.DialogResult = DialogResult.OK Then
                    Dim oItemVo As VMT_ITEMS_VO2
                    For Each oItemVo In oItemsList
                        ' Substitutes already on the order are refused with the same duplicate
                        ' message that TlsAdd_Click uses.
                        If Not hItems.Contains(oItemVo.MAI_ID) Then

                            If OolItems Is Nothing Then OolItems = New List(Of VOB_OUTBOUND_ORDERLINES_VO1)

                            oOolTo = New TOB_OUTBOUND_ORDERLINES
                            oOolTo.OOL_OUTORDER_ID = Order.OBO_ID
                            oOolTo.OOL_ITEM_ID = oItemVo.MAI_ID

                            If oItemVo.MAI_QTY_AVAILABLE Is Nothing Then
                                oOolTo.OOL_QTY = 0
                            Else
                                oOolTo.OOL_QTY = oItemVo.MAI_QTY_AVAILABLE
                                ' The case count follows TlsAdd's rule: quantity over packaging, 6 decimals.
                                oOolTo.OOL_QTY_CS = Math.Round(CDec(oOolTo.OOL_QTY / oItemVo.MAI_PACKAGING), 6)
                            End If
                            oOolTo.OOL_PACKAGING = oItemVo.MAI_PACKAGING

                            ' Each field is copied only when the original has a value, so
                            ' otherwise the new entity keeps its own default.
                            If oOoliVo.OOL_REFERENCE IsNot Nothing Then
                                oOolTo.OOL_REFERENCE = oOoliVo.OOL_REFERENCE
                            End If

                            If oOoliVo.OOL_VALUE IsNot Nothing Then
                                oOolTo.OOL_VALUE = oOoliVo.OOL_VALUE
                            End If

                            If oOoliVo.OOL_ENABLED IsNot Nothing Then
                                oOolTo.OOL_ENABLED = oOoliVo.OOL_ENABLED
                            End If

                            oOolTo.OOL_QTY_BOOKED = 0
                            oOolTo.OOL_STATE = "A"
                            oOolTo.OOL_UOM_ID = oItemVo.MAI_UOM_HANDLING_ID

                            TobOutboundOrderLinesDao.Create(oOolTo, ctx.UserName)

                            oOolVo = New VOB_OUTBOUND_ORDERLINES_VO1
                            oOolVo.OOL_ID = oOolTo.OOL_ID
                            oOolVo.OOL_ITEM_ID = oItemVo.MAI_ID
                            oOolVo.OOL_ITEM_ID = oItemVo.MAI_ID
                            oOolVo.OOL_UOM_ID = oItemVo.MAI_UOM_HANDLING_ID
                            oOolVo.MAI_SKU = oItemVo.MAI_SKU
                            oOolVo.OOL_QTY = oOolTo.OOL_QTY
                            oOolVo.OOL_QTY_CS = oOolTo.OOL_QTY_CS
                            oOolVo.OOL_PACKAGING = oOolTo.OOL_PACKAGING
                            oOolVo.OOL_QTY_BOOKED = oOolTo.OOL_QTY_BOOKED
                            oOolVo.OOL_QTY_PICKED = oOolTo.OOL_QTY_PICKED
                            oOolVo.OOL_QTY_DELIVERY = oOolTo.OOL_QTY_DELIVERY
                            oOolVo.OOL_QTY_PACKED = oOolTo.OOL_QTY_PACKED
                            oOolVo.MAI_DESCRIPTION = oItemVo.MAI_DESCRIPTION
                            oOolVo.UOM_DESCRIPTION = oItemVo.UOM_PR_DESCRIPTION

                            ' The grid row is given enabled "Y", and it takes the original's
                            ' reference and value as they are, including Nothing.
                            oOolVo.OOL_ENABLED = "Y"
                            oOolVo.OOL_REFERENCE = oOoliVo.OOL_REFERENCE
                            oOolVo.OOL_VALUE = oOoliVo.OOL_VALUE

                            OolItems.Add(oOolVo)
                            hItems.Add(oItemVo.MAI_ID, oOolVo)

                            ' The grid is rebound and the new row focused on its quantity cell,
                            ' just as in TlsAdd_Click.
                            DataGridView1.DataSource = OolItems.ToArray
                            DataGridView1.CurrentCell = DataGridView1.Rows(OolItems.Count - 1).Cells("OOL_QTY")

                            DgvOptions()

                        Else
                            Using resFile As New System.Resources.ResXResourceSet(My.Resources.langFile)
                                MessageBox.Show(resFile.GetString("TobOutboundOrdersRepeatItemAlert"), resFile.GetString("TibInboundOrdersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                            End Using
                        End If
                    Next

                    CountQty()

                End If

            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try

    End Sub

End Class
