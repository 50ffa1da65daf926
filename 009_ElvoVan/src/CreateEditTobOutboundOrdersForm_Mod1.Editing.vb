' Drives the form that creates or edits one outbound order. It loads localized captions, lets the
' user pick a customer, its stores and a store city, and adds item lines through a lookup dialog.
' Each picked item is passed to TobOutboundOrderLinesDao.Create as soon as it is chosen, before
' the header is saved, and is mirrored in OolItems for the grid and in hItems, keyed by item id,
' to block repeats. Saving goes from ActionSave, which needs FlatLoad and a passing ValidateForm,
' through an access check and a confirmation to Save. Save copies the controls into Order, calls
' Create or Update by Action, then calls Context.SaveChanges.
Imports System.Linq
Imports TorreVo
Imports FensaLia

Partial Public Class CreateEditTobOutboundOrdersForm_Mod1
    Inherits System.Windows.Forms.Form
    Implements CCLIDatagridControl

    ''' <summary>
    ''' Reads every caption from the language resource set inside one Using block, so the set is
    ''' opened once per call.
    ''' </summary>
    Private Sub SetResources()
        Using resource = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = resource.GetString("TobOutboundOrdersFrmLbl")
            ' The title key is the create one only for CREAR; every other Action gets the edit
            ' title.
            If Action = Util.ActionForm.CREAR Then
                Me.LblTitle.Text = resource.GetString("TobOutboundOrdersTitleCreateLbl")
            Else
                Me.LblTitle.Text = resource.GetString("TobOutboundOrdersTitleEditLbl")
            End If
            Me.BtnSave.Text = resource.GetString("AppSaveBtn")
            Me.BtnClose.Text = resource.GetString("AppCloseBtn")
            Me.BtnSaveAndClose.Text = resource.GetString("AppSaveAndCloseBtn")
            Me.TabGeneral.Text = resource.GetString("TobOutboundOrdersHeaderGroupGrp")
            Me.LblId.Text = resource.GetString("TobOutboundOrdersIdLbl")
            Me.LblRoot.Text = resource.GetString("TobOutboundOrdersCopyOfLbl")
            Me.LblOrder.Text = resource.GetString("TobOutboundOrdersDocumentLbl")
            Me.LblPurchaseOrder.Text = resource.GetString("TobOutboundOrdersPurchaseOrderLbl")
            Me.LblOrderDate.Text = resource.GetString("TobOutboundOrdersOrderDateLbl")
            Me.LblOutboundType.Text = resource.GetString("TobOutboundOrdersOutboundTypeLbl")
            Me.LblPriority.Text = resource.GetString("TobOutboundOrdersPriorityLbl")
            Me.LblServiceDate.Text = resource.GetString("TobOutboundOrdersServiceDateLbl")
            Me.LblServiceDateMin.Text = resource.GetString("TobOutboundOrdersServiceDateMinLbl")
            Me.LblServiceDateMax.Text = resource.GetString("TobOutboundOrdersServiceDateMaxLbl")
            Me.LblState.Text = resource.GetString("TobOutboundOrdersStateLbl")
            Me.LblCreatedBy.Text = resource.GetString("AudCreatedByLbl")
            Me.LblCreatedOn.Text = resource.GetString("AudCreatedOnLbl")
            Me.LblNote.Text = resource.GetString("TobOutboundOrdersNoteLbl")

            Me.TabCustomer.Text = resource.GetString("TobOutboundOrdersCustomerLbl")
            Me.LblCustomer.Text = resource.GetString("TobOutboundOrdersCustomerLbl")
            Me.LblNit.Text = resource.GetString("TobOutboundOrdersCustomerNitLbl")

            Me.GrpDelivery.Text = resource.GetString("TobOutboundOrdersStoreGrp")
            Me.LblStore.Text = resource.GetString("TobOutboundOrdersStoreLbl")
            Me.LblStoreCity.Text = resource.GetString("TobOutboundOrdersStoreCityLbl")
            Me.LblStorePhone.Text = resource.GetString("TobOutboundOrdersStorePhoneLbl")
            Me.LblStoreAddress.Text = resource.GetString("TobOutboundOrdersStoreAddressLbl")

            Me.GrpStore.Text = resource.GetString("TobOutboundOrdersStore2Grp")
            Me.LblStore2.Text = resource.GetString("TobOutboundOrdersStoreLbl")
            Me.LblStore2City.Text = resource.GetString("TobOutboundOrdersStoreCityLbl")
            Me.LblStore2Phone.Text = resource.GetString("TobOutboundOrdersStorePhoneLbl")
            Me.LblStore2Address.Text = resource.GetString("TobOutboundOrdersStoreAddressLbl")

            Me.LblDocument2.Text = resource.GetString("TobOutboundOrdersLblDocument2")
            Me.LblInvoice.Text = resource.GetString("TobOutboundOrdersLblInvoice")

            Me.TlsSubstitute.Text = resource.GetString("TobOutboundOrdersLinesSubstituteLbl")
            Me.LblTotal.Text = resource.GetString("AppTotalQtyLbl")
            Me.LblPathMenu.Text = resource.GetString("TobOutboundOrdersPathMenuLbl")

            Me.TabInfo.Text = resource.GetString("TobOutboundOrdersTabInfo")
            Me.lblCarrierType.Text = resource.GetString("TobOutboundOrdersCrtName")
            Me.lblTrackingNumber.Text = resource.GetString("TobOutboundOrdersTrackingNumber")
        End Using

        ' The audit labels and their values are visible only in EDITAR mode and hidden for any
        ' other Action, such as CREAR.
        Me.LblCreatedBy.Visible = Action = Util.ActionForm.EDITAR
        Me.LblCreatedByValue.Visible = Action = Util.ActionForm.EDITAR
        Me.LblCreatedOn.Visible = Action = Util.ActionForm.EDITAR
        Me.LblCreatedOnValue.Visible = Action = Util.ActionForm.EDITAR
    End Sub

    Private Sub BtnClose_Click(sender As System.Object, e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs every check instead of stopping at the first failure. Each failure appends its
    ''' localized text and a line feed to one message, which is shown once at the end, and the
    ''' result is False if any check failed.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim isValid As Boolean = True
        Dim message As String = ""

        Using resource = New Resources.ResXResourceSet(My.Resources.langFile)
            If Me.TxtOrder.Text.Trim() = String.Empty Then
                message = message + resource.GetString("TobOutboundOrdersOrderAlert") + vbLf
                isValid = False
            End If
            ' A Nothing result from CTypeDateString counts as a missing or unreadable order date.
            If Util.CTypeDateString(Me.TxtOrderDate.Text, Nothing) Is Nothing Then
                message = message + resource.GetString("TobOutboundOrdersOrderDateAlert") + vbLf
                isValid = False
            End If
            ' The dates are compared only when both parse, so an empty service date passes.
            ' Because the test is a strict greater-than, an order date equal to the service date
            ' also passes.
            If Util.CTypeDateString(Me.TxtOrderDate.Text, Nothing) IsNot Nothing AndAlso Util.CTypeDateString(Me.TxtServiceDate.Text, Nothing) IsNot Nothing Then
                If Util.CTypeDate(Me.TxtOrderDate.Text, Nothing) > Util.CTypeDate(Me.TxtServiceDate.Text, Nothing) Then
                    message = message + resource.GetString("TobOutboundOrdersServiceDateAlert") + vbLf
                    isValid = False
                End If
            End If
            If Me.oCustomer Is Nothing Then
                message = message + resource.GetString("TobOutboundOrdersCustomerAlert") + vbLf
                isValid = False
            End If
            ' A selected value of "0" counts as no store chosen. The outbound type check below
            ' also treats Nothing as unchosen.
            If Me.CmbStores.SelectedValue = "0" Then
                message = message + resource.GetString("TobOutboundOrdersStoreAlert") + vbLf
                isValid = False
            End If
            If Me.CmbOutboundTypes.SelectedValue Is Nothing OrElse Me.CmbOutboundTypes.SelectedValue = "0" Then
                message = message + resource.GetString("TobOutboundOrdersOutboundTypeAlert") + vbLf
                isValid = False
            End If
            ' OrElse keeps blank text from reaching Long.Parse. For example "0" fails and "3"
            ' passes. The KeyPress handler further down limits what can be typed here.
            If Me.TxtPriority.Text.Trim() = "" OrElse Long.Parse(Me.TxtPriority.Text) <= 0 Then
                message = message + resource.GetString("TobOutboundOrdersPriorityAlert") + vbLf
                isValid = False
            End If
            If Me.TxtStoreAddress.Text.Trim() = "" Then
                message = message + resource.GetString("TobOutboundOrdersInterfaceStoreAddressEmptyAlert") + vbLf
                isValid = False
            End If
            ' Each grid row with a zero quantity adds its own line, numbered from 1. For example,
            ' the third row has index 2 and is reported as "3)".
            For Each row As DataGridViewRow In Me.CCLDatagridControl1.CCLDataGridView.Rows
                If row.Cells("OOL_QTY").Value = 0 Then
                    message = message + resource.GetString("TobOutboundOrdersItemQtyAlert") + (row.Index + 1).ToString() + ")" + vbLf
                    isValid = False
                End If
            Next
            If Not isValid Then
                MessageBox.Show(message,
                                resource.GetString("TobOutboundOrdersMsgBoxNotValidAlert"),
                                MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End Using

        Return isValid
    End Function

    ''' <summary>
    ''' Replaces line feeds first and carriage returns second, so each character of a CRLF pair
    ''' becomes one replacement. With " ", the text "a" CR LF "b" becomes "a  b" with two spaces.
    ''' </summary>
    Private Function EliminarSaltosLinea(ByVal texto As String, ByVal caracterReemplazar As String) As String
        Return Replace(Replace(texto, vbLf, caracterReemplazar), vbCr, caracterReemplazar)
    End Function

    ''' <summary>
    ''' Copies the form into Order, calls Create or Update by Action, and keeps the entity the DAO
    ''' returns as the new Order before SaveChanges. Optional fields are assigned only when filled
    ''' in. When editing, a field the user has emptied therefore keeps the value Order already had.
    ''' </summary>
    Private Sub Save()
        Try

            Order.OBO_OWNER_ID = Ctx.Owner.OWN_ID

            Order.OBO_DEPOT_ID = Ctx.Depot.DPT_ID
            Order.OBO_ORDER = Me.TxtOrder.Text
            Order.OBO_PURCHASE_ORDER = Me.TxtPurchaseOrder.Text
            ' A date that does not parse is stored as Nothing, which leaves the optional service
            ' dates empty.
            Order.OBO_ORDER_DATE = Util.CTypeDateString(Me.TxtOrderDate.Text, Nothing)
            Order.OBO_OUTBOUNDTYPE_ID = Me.CmbOutboundTypes.SelectedValue
            Order.OBO_PRIORITY = Me.TxtPriority.Text
            Order.OBO_SERVICE_DATE = Util.CTypeDateString(Me.TxtServiceDate.Text, Nothing)
            Order.OBO_SERVICE_DATE_MIN = Util.CTypeDateString(Me.TxtServiceDateMin.Text, Nothing)
            Order.OBO_SERVICE_DATE_MAX = Util.CTypeDateString(Me.TxtServiceDateMax.Text, Nothing)
            ' The note is saved as a single line, with its line breaks turned into spaces.
            Order.OBO_NOTE = Me.EliminarSaltosLinea(Me.TxtNote.Text, " ")

            ' Index 0 counts as no carrier. Only a later entry sets the carrier type id; otherwise
            ' the existing value is left in place.
            If cmbTransporte.SelectedIndex > 0 Then
                Order.OBO_CARRIER_TYPE_ID = CDec(cmbTransporte.SelectedValue)
            End If
            Order.OBO_TRACKING_NUMBER = txtTrackingNumber.Text.Trim()

            If Not String.IsNullOrEmpty(Me.TxtDocument2.Text) Then
                Order.OBO_ORDER2 = Me.TxtDocument2.Text.Trim()
            End If

            If Not String.IsNullOrEmpty(Me.TxtInvoice.Text) Then
                Order.OBO_INVOICE = Me.TxtInvoice.Text.Trim()
            End If


            ' oCustomer is dereferenced without a check. ValidateForm has already required it when
            ' Save is reached through ActionSave.
            Order.OBO_CUSTOMER_ID = Me.oCustomer.CST_ID
            If Me.CmbStores.SelectedValue <> 0 Then
                Order.OBO_STORE_ID = CmbStores.SelectedValue
            End If
            ' The city comes from oStoreCities, which is set either by the city picker or by a
            ' change in the store selection.
            If Me.oStoreCities IsNot Nothing Then
                Order.OBO_STORE_CITY_ID = Me.oStoreCities.CIT_ID
            End If
            If Me.TxtStorePhone.Text <> "" Then
                Order.OBO_STORE_PHONE = Me.TxtStorePhone.Text
            End If
            If Me.TxtStoreAddress.Text <> "" Then
                Order.OBO_STORE_ADDRESS = Me.TxtStoreAddress.Text
            End If
            If Me.CmbStores2.SelectedValue <> 0 Then
                Order.OBO_STORE2_ID = Me.CmbStores2.SelectedValue
            End If
            If Me.oStore2Cities IsNot Nothing Then
                Order.OBO_STORE2_CITY_ID = Me.oStore2Cities.CIT_ID
            End If
            If Me.TxtStore2Phone.Text <> "" Then
                Order.OBO_STORE2_PHONE = Me.TxtStore2Phone.Text
            End If
            If Me.TxtStore2Address.Text <> "" Then
                Order.OBO_STORE2_ADDRESS = Me.TxtStore2Address.Text
            End If
            ' For an Action other than CREAR or EDITAR, no DAO call is made, but SaveChanges still
            ' runs.
            Select Case Action
                Case Util.ActionForm.CREAR
                    Me.Order = Me.TobOutboundOrdersDao.Create(Order, Ctx.UserName)
                Case Util.ActionForm.EDITAR
                    Me.Order = Me.TobOutboundOrdersDao.Update(Order, Ctx.UserName)
            End Select

            Me.Context.SaveChanges()

        Catch e As Exception
            ' The exception goes back to ActionSave, whose catch shows it, so the success message
            ' there is skipped.
            Throw e
        End Try
    End Sub

    ''' <summary>
    ''' Opens the item finder and turns each new pick into an order line. The line is created
    ''' through the DAO, and a display row for it is added to OolItems and hItems. An item already
    ''' in hItems is not added again and shows a warning instead.
    ''' </summary>
    Private Sub TlsAdd_Click(sender As System.Object, e As System.EventArgs) Handles CCLDatagridControl1.CCLAgregarClick
        Try

            Dim findTmtItemsForm = New FindTmtItemsForm(Ctx, Ctx.Owner.OWN_ID)
            Dim itemVOList As List(Of VMT_ITEMS_VO2) = findTmtItemsForm.ShowDialog()


            ' Nothing is added unless the dialog returned a non-empty list and its result is OK.
            If itemVOList IsNot Nothing AndAlso itemVOList.Count > 0 AndAlso findTmtItemsForm.DialogResult = System.Windows.Forms.DialogResult.OK Then
                For Each itemVO2 As VMT_ITEMS_VO2 In itemVOList
                    If Not hItems.Contains(itemVO2.MAI_ID) Then
                        ' OolItems is created on first use, so the first add works even when no
                        ' lines were loaded.
                        If OolItems Is Nothing Then
                            OolItems = New List(Of VOB_OUTBOUND_ORDERLINES_VO1)
                        End If

                        Dim tobOutboundOrderLineVO As New TOB_OUTBOUND_ORDERLINES()
                        ' The line is tied to the id the current Order holds at this moment.
                        tobOutboundOrderLineVO.OOL_OUTORDER_ID = Order.OBO_ID
                        tobOutboundOrderLineVO.OOL_ITEM_ID = itemVO2.MAI_ID
                        ' The quantity defaults to the item's available quantity. Without one, the
                        ' quantity is 0 and OOL_QTY_CS stays unset, and ValidateForm will flag
                        ' that row until the user edits it.
                        If itemVO2.MAI_QTY_AVAILABLE Is Nothing Then
                            tobOutboundOrderLineVO.OOL_QTY = 0
                        Else
                            tobOutboundOrderLineVO.OOL_QTY = CDec(itemVO2.MAI_QTY_AVAILABLE)
                            Dim qtyCs As Decimal
                            ' The case quantity is units divided by packaging, rounded to 6
                            ' decimals. For example, 25 units with packaging 12 gives 2.083333.
                            qtyCs = tobOutboundOrderLineVO.OOL_QTY / itemVO2.MAI_PACKAGING
                            tobOutboundOrderLineVO.OOL_QTY_CS = Math.Round(qtyCs, 6)
                        End If
                        tobOutboundOrderLineVO.OOL_PACKAGING = itemVO2.MAI_PACKAGING
                        tobOutboundOrderLineVO.OOL_QTY_BOOKED = 0
                        tobOutboundOrderLineVO.OOL_STATE = "A"
                        tobOutboundOrderLineVO.OOL_UOM_ID = itemVO2.MAI_UOM_HANDLING_ID
                        tobOutboundOrderLineVO.OOL_ENABLED = "Y"

                        ' Create runs before the display row copies OOL_ID from this entity.
                        Me.TobOutboundOrderLinesDao.Create(tobOutboundOrderLineVO, Ctx.UserName)

                        ' The display row copies the entity's quantities and adds the SKU and the
                        ' item and unit descriptions for the grid. Its created-on and created-by
                        ' values are filled locally with the current time and user.
                        Dim tmpTobOutboundOrderLineVo As New VOB_OUTBOUND_ORDERLINES_VO1()
                        tmpTobOutboundOrderLineVo.OOL_ID = tobOutboundOrderLineVO.OOL_ID
                        tmpTobOutboundOrderLineVo.OOL_ITEM_ID = itemVO2.MAI_ID
                        tmpTobOutboundOrderLineVo.OOL_ITEM_ID = itemVO2.MAI_ID
                        tmpTobOutboundOrderLineVo.OOL_UOM_ID = itemVO2.MAI_UOM_HANDLING_ID
                        tmpTobOutboundOrderLineVo.MAI_SKU = itemVO2.MAI_SKU
                        tmpTobOutboundOrderLineVo.OOL_QTY = tobOutboundOrderLineVO.OOL_QTY
                        If tobOutboundOrderLineVO.OOL_QTY_CS IsNot Nothing Then
                            tmpTobOutboundOrderLineVo.OOL_QTY_CS = CDec(tobOutboundOrderLineVO.OOL_QTY_CS)
                        End If
                        tmpTobOutboundOrderLineVo.OOL_QTY_BOOKED = tobOutboundOrderLineVO.OOL_QTY_BOOKED
                        tmpTobOutboundOrderLineVo.OOL_QTY_PICKED = tobOutboundOrderLineVO.OOL_QTY_PICKED
                        tmpTobOutboundOrderLineVo.OOL_QTY_PACKED = tobOutboundOrderLineVO.OOL_QTY_PACKED
                        tmpTobOutboundOrderLineVo.OOL_QTY_DELIVERY = tobOutboundOrderLineVO.OOL_QTY_DELIVERY
                        tmpTobOutboundOrderLineVo.OOL_QTY_DELIVERY_CS = CDec(0)
                        tmpTobOutboundOrderLineVo.OOL_ENABLED = "Y"
                        tmpTobOutboundOrderLineVo.OOL_CREATED_ON = DateAndTime.Now()
                        tmpTobOutboundOrderLineVo.OOL_CREATED_BY = Ctx.UserName
                        tmpTobOutboundOrderLineVo.MAI_DESCRIPTION = itemVO2.MAI_DESCRIPTION
                        tmpTobOutboundOrderLineVo.UOM_DESCRIPTION = itemVO2.UOM_PR_DESCRIPTION
                        tmpTobOutboundOrderLineVo.OOL_PACKAGING = tobOutboundOrderLineVO.OOL_PACKAGING
                        OolItems.Add(tmpTobOutboundOrderLineVo)
                        ' The key is MAI_ID, which is the same key the Contains check above tests.
                        ' That check is what keeps an item from being added twice.
                        hItems.Add(itemVO2.MAI_ID, tmpTobOutboundOrderLineVo)
                    Else
                        ' One message is shown for each repeated item, so picking three items
                        ' already on the order shows three boxes.
                        Using resource = New Resources.ResXResourceSet(My.Resources.langFile)
                            MessageBox.Show(resource.GetString("TobOutboundOrdersRepeatItemAlert"),
                                            resource.GetString("TibInboundOrdersMsgBoxNotValidAlert"),
                                            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End Using


                    End If
                Next
                ' The grid is rebound with the whole list once, after all picked items are added: its
                ' list worker reads the list while this loop would still be adding to it.
                CCLDatagridControl1.DataSource(Of VOB_OUTBOUND_ORDERLINES_VO1)(OolItems, OolItems.Count)
                ' The total is recomputed only after the grid has been rebound with the new rows.
                CountQty()
            End If


        Catch ex As Exception
            ' Errors are shown, not rethrown. Lines created before a failure stay in OolItems and
            ' hItems.
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds up the OOL_QTY cell of every grid row by converting each value to a string and parsing
    ''' it. For example, rows of 5 and 2.5 show 7.5. A cell that does not parse throws, and the
    ''' error goes back to the caller.
    ''' </summary>
    Private Sub CountQty()
        Try
            Dim suma As Decimal
            For Each row As DataGridViewRow In Me.CCLDatagridControl1.CCLDataGridView.Rows
                suma = suma + Decimal.Parse(CStr(row.Cells("OOL_QTY").Value))
            Next
            ' The Decimal sum is converted implicitly to the label text.
            LblTotalValue.Text = suma
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Hides both customer buttons, then shows the pick button for 1 or the clear button for 2. Any
    ''' other value leaves both hidden.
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

        Catch e As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Opens the customer finder. A non-Nothing result replaces oCustomer before the dialog result
    ''' is checked. Only an OK result loads the stores and shows the clear button; otherwise the
    ''' pick button is shown.
    ''' </summary>
    Private Sub BtnCustomers_Click(sender As System.Object, e As System.EventArgs) Handles BtnCustomers.Click
        Try

            Dim customersFindForm As New TmtCustomersFindForm(Ctx)
            Dim vCustomer As VMT_CUSTOMERS_VO1 = customersFindForm.ShowDialog()

            If vCustomer IsNot Nothing Then
                Me.oCustomer = vCustomer
            End If
            ' On OK, the labels are cleared first and then refilled from the chosen customer after
            ' both store lists are loaded.
            If oCustomer IsNot Nothing AndAlso customersFindForm.DialogResult = System.Windows.Forms.DialogResult.OK Then
                Me.LblCustomerValue.Text = ""
                Me.LblNitValue.Text = ""
                ' Both store lists are loaded from the customer's stores with separate GetCList
                ' calls. The first entry, if any, is preselected; ValidateForm treats a value of "0"
                ' as no store chosen.
                Me.CmbStores.DataSource = Me.TmtStoresDao.GetCList(oCustomer.CST_ID).ToArray()
                ' STR_NAME is shown and STR_ID is the value that Save and ValidateForm read
                ' through SelectedValue.
                Me.CmbStores.DisplayMember = "STR_NAME"
                Me.CmbStores.ValueMember = "STR_ID"
                If Me.CmbStores.Items.Count > 0 Then Me.CmbStores.SelectedIndex = 0

                Me.CmbStores2.DataSource = Me.TmtStoresDao.GetCList(oCustomer.CST_ID).ToArray()
                Me.CmbStores2.DisplayMember = "STR_NAME"
                Me.CmbStores2.ValueMember = "STR_ID"
                If Me.CmbStores2.Items.Count > 0 Then Me.CmbStores2.SelectedIndex = 0

                Me.LblCustomerValue.Text = oCustomer.CST_NAME
                Me.LblNitValue.Text = oCustomer.CST_UID
                ' Switches to the clear button so the customer can be removed.
                Me.ShowCharBtns(2)
            Else
                Me.ShowCharBtns(1)
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the customer and everything filled from it: both store lists, the city labels, and
    ''' the phones and addresses. oStoreCities and oStore2Cities are left as they are.
    ''' </summary>
    Private Sub BtnCustomersSupr_Click(sender As System.Object, e As System.EventArgs) Handles BtnCustomersSupr.Click
        Me.oCustomer = Nothing
        Me.LblCustomerValue.Text = ""
        Me.LblNitValue.Text = ""
        Me.CmbStores.DataSource = New List(Of TMT_STORES_VL)().ToArray()
        Me.LblStoreCityValue.Text = ""
        Me.TxtStorePhone.Text = ""
        Me.TxtStoreAddress.Text = ""

        Me.CmbStores2.DataSource = New List(Of TMT_STORES_VL)().ToArray()
        Me.LblStore2CityValue.Text = ""
        Me.TxtStore2Phone.Text = ""
        Me.TxtStore2Address.Text = ""

        Me.ShowCharBtns(1)
    End Sub

    ''' <summary>
    ''' Shows the localized number error and then recomputes the total from the grid rows.
    ''' </summary>
    Private Sub DataGridView1_DataError(sender As System.Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
        Using resource = New Resources.ResXResourceSet(My.Resources.langFile)
            MessageBox.Show(resource.GetString("TobOutboundDgvNumberError"), "Alert", MessageBoxButtons.OK)
            e.Cancel = False
            CountQty()
        End Using
    End Sub

    ''' <summary>
    ''' Saves only when FlatLoad is set and ValidateForm passes. A False Close keeps the form open
    ''' after a save; True closes it with an OK result.
    ''' </summary>
    Private Sub ActionSave(ByVal Close As Boolean)
        Try
            If FlatLoad AndAlso ValidateForm() Then
                Using resource = New Resources.ResXResourceSet(My.Resources.langFile)
                    ' IIf evaluates both resource lookups before picking the create or the edit
                    ' prompt by Action.
                    Dim message As String = IIf(Action = Util.ActionForm.CREAR,
                                                resource.GetString("TobOutboundOrdersMsgBoxConfirm1Alert"), resource.GetString("TobOutboundOrdersMsgBoxConfirm2Alert"))
                    ' Users whose resource list lacks AccessEditOutboundOrder go through
                    ' TobOutboundOrdersDao.Validate. That call is made before the confirmation, so
                    ' it runs even if the user then answers No.
                    Dim accesos = ServiceOutbound.TscResourcesByUserList(Ctx.UserName.ToString())
                    If accesos.Contains(AccessEditOutboundOrder) = False Then
                        TobOutboundOrdersDao.Validate(Order.OBO_ID, Ctx.UserName)
                    End If

                    If MessageBox.Show(message,
                                resource.GetString("TobOutboundOrdersMsgBoxConfirmAlert"),
                                MessageBoxButtons.YesNo,
                                MessageBoxIcon.Question,
                                MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                        ' The success message appears only after Save returns. Any exception from
                        ' Save lands in the catch below.
                        Save()
                        Select Case Action
                            Case Util.ActionForm.CREAR
                                MessageBox.Show(resource.GetString("TobOutboundOrdersCreatedAlert"),
                                                resource.GetString("TobOutboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                            Case Util.ActionForm.EDITAR
                                MessageBox.Show(resource.GetString("TobOutboundOrdersEditedAlert"),
                                                resource.GetString("TobOutboundOrdersMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        End Select
                        ' DialogResult is set to OK before closing so the caller can tell that a
                        ' save happened.
                        If Close Then
                            Me.DialogResult = System.Windows.Forms.DialogResult.OK
                            Me.Close()

                        End If
                    End If
                End Using
            End If

        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    Private Sub BtnSaveAndClose_Click(sender As System.Object, e As System.EventArgs) Handles BtnSaveAndClose.Click
        ActionSave(True)
    End Sub

    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        ActionSave(False)
    End Sub

    ''' <summary>
    ''' The result of TxtOnlyNumber becomes Handled, so when it returns True the key is dropped.
    ''' </summary>
    Private Sub TxtPriority_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPriority.KeyPress
        e.Handled = Util.TxtOnlyNumber(e.KeyChar, Nothing)
    End Sub

    ''' <summary>
    ''' Follows the same pattern as ShowCharBtns for the city buttons: 1 shows pick and 2 shows
    ''' clear. Callers pass State members, and any exception is swallowed.
    ''' </summary>
    Private Sub ShowStoreCitiesBtns(ByVal Action As Long)
        Try
            Me.BtnStoreCities.Visible = False
            Me.BtnStoreCitiesSupr.Visible = False

            Select Case Action
                Case 1
                    Me.BtnStoreCities.Visible = True
                Case 2
                    Me.BtnStoreCitiesSupr.Visible = True
            End Select

        Catch e As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the city finder in QUERY mode. Whatever it returns replaces oStoreCities, including
    ''' Nothing, and in that case the pick button is shown again.
    ''' </summary>
    Private Sub BtnStoreCities_Click(sender As System.Object, e As System.EventArgs) Handles BtnStoreCities.Click
        Try

            Dim findTmtCitiesForm = New FindTmtCitiesForm(Ctx, Util.ActionForm.QUERY, 0)
            Me.oStoreCities = findTmtCitiesForm.ShowDialog()

            If Me.oStoreCities IsNot Nothing AndAlso findTmtCitiesForm.DialogResult = System.Windows.Forms.DialogResult.OK Then
                Me.LblStoreCityValue.Text = oStoreCities.CIT_NAME
                ShowStoreCitiesBtns(State.EXISTENTE)
            Else
                ShowStoreCitiesBtns(State.NUEVO)
            End If

        Catch ex As Exception
            TorreVo.CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drops the chosen city so Save no longer copies a city id from it, and shows the pick button
    ''' again.
    ''' </summary>
    Private Sub BtnStoreCitiesSupr_Click(sender As System.Object, e As System.EventArgs) Handles BtnStoreCitiesSupr.Click
        Me.oStoreCities = Nothing
        Me.LblStoreCityValue.Text = ""
        ShowStoreCitiesBtns(State.NUEVO)
    End Sub

    ''' <summary>
    ''' Runs only once FlatLoad is set and a customer name is displayed. When the value is not "0",
    ''' it loads the store, then its city, and overwrites the city, phone and address fields. Any
    ''' manual edits to those fields are replaced.
    ''' </summary>
    Private Sub CmbStores_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles CmbStores.SelectedValueChanged
        If FlatLoad AndAlso Me.LblCustomerValue.Text <> "" Then
            If Me.CmbStores.SelectedValue <> "0" Then
                Dim store As TMT_STORES = Me.TmtStoresDao.GetById(CmbStores.SelectedValue)
                Me.oStoreCities = Me.TmtCitiesDao.GetById(store.STR_CITY_ID)
                Me.LblStoreCityValue.Text = oStoreCities.CIT_NAME
                Me.TxtStorePhone.Text = store.STR_PHONE1
                Me.TxtStoreAddress.Text = store.STR_ADDRESS
                ShowStoreCitiesBtns(State.EXISTENTE)
            End If
        End If
    End Sub
End Class
