' Loads an outbound order into the edit form, localizes its labels and line grid, validates the
' input and writes the order back. LoadData fills the controls from the Order object and fetches
' the customer, the two store lists and the store cities. It keeps the customer and city objects
' in form fields, and Save later copies them back into the order. InvalidateControls and the grid
' flags allow editing only while the order state code is "PE". ValidateForm gathers every problem
' into one message and must run before Save, because Save reads oCustomer.CST_ID without checking
' it. Save copies the controls into Order, creates or updates it through TobOutboundOrdersDao
' according to Action, then commits Context.
Imports System.Resources
Imports ElvoVan.Util
Imports TorreVo.WinForm
Imports System.IO
Imports System.Text
Imports System.Net.Mail

Imports Microsoft.Reporting.WinForms
Imports BarcodeLib

Partial Public Class CreateEditTobOutboundOrdersForm_Mod
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Carga los datos para editar o ver 
    ''' </summary>
    Private Sub LoadData()
        Dim oStores As TMT_STORES
        Dim oStores2 As TMT_STORES

        LblIdValue.Text = Order.OBO_ID
        TxtOrder.Text = Order.OBO_ORDER
        TxtPurchaseOrder.Text = Order.OBO_PURCHASE_ORDER
        ' Adding and deleting lines is offered only while the state code is "PE"; in any other
        ' state the grid is also read-only.
        TlsAdd.Visible = (Order.OBO_STATE = "PE")
        TlsDelete.Visible = (Order.OBO_STATE = "PE")
        DataGridView1.ReadOnly = Not (Order.OBO_STATE = "PE")
        ' Default priority shown at first; further down it is replaced by the order's stored
        ' priority.
        TxtPriority.Text = "3"

        'Se muestran datos del cliente
        oCustomer = TmtCustomersDao.GetByIdVo1(Order.OBO_CUSTOMER_ID)
        'Se muestra el tipo de transporte
        cmbTransporte.DataSource = TmtAdittionalInformationDao.GetCList(ctx.Owner.OWN_ID).ToArray()
        ' The combo shows CRT_NAME and yields CRT_ID as SelectedValue, which Save converts to
        ' Decimal for OBO_CARRIER_TYPE_ID.
        cmbTransporte.DisplayMember = "CRT_NAME"
        cmbTransporte.ValueMember = "CRT_ID"

        ' Customer labels, store lists and the optional text fields are filled only when editing;
        ' the customer object above is fetched in every mode.
        If Action = ActionForm.EDITAR Then

            'Se muestran datos del cliente
            LblCustomerValue.Text = oCustomer.CST_NAME
            LblNitValue.Text = oCustomer.CST_UID

            'carga de las bodegas del cliente
            CmbStores.DataSource = TmtStoresDao.GetCList(oCustomer.CST_ID).ToArray()
            CmbStores.DisplayMember = "STR_NAME"
            CmbStores.ValueMember = "STR_ID"
            CmbStores.SelectedValue = Order.OBO_STORE_ID

            'carga de las bodegas  2 del cliente
            CmbStores2.DataSource = TmtStoresDao.GetCList(oCustomer.CST_ID).ToArray()
            CmbStores2.DisplayMember = "STR_NAME"
            CmbStores2.ValueMember = "STR_ID"

            If Order.OBO_STORE2_ID IsNot Nothing Then
                CmbStores2.SelectedValue = Order.OBO_STORE2_ID
            Else
                ' With no second store on the order the first list entry is selected; a customer
                ' with no stores leaves the list with no selection.
                If CmbStores2.Items.Count > 0 Then CmbStores2.SelectedIndex = 0
            End If

            ' Each optional field is copied only when the order holds a value, so a missing value
            ' leaves the control's current text in place.
            If Order.OBO_CARRIER_TYPE_ID IsNot Nothing Then
                cmbTransporte.SelectedValue = Order.OBO_CARRIER_TYPE_ID
            End If
            If Order.OBO_TRACKING_NUMBER IsNot Nothing Then
                txtTrackingNumber.Text = Order.OBO_TRACKING_NUMBER
            End If
            If Order.OBO_ORDER2 IsNot Nothing Then
                TxtDocument2.Text = Order.OBO_ORDER2
            End If

            If Order.OBO_INVOICE IsNot Nothing Then
                TxtInvoice.Text = Order.OBO_INVOICE
            End If

        End If

        ' A copied order shows the id of its source order; otherwise the two labels are disabled
        ' rather than hidden.
        If Order.OBO_ROOT_ID IsNot Nothing Then
            LblRootValue.Text = Order.OBO_ROOT_ID
            LblRoot.Visible = True
            LblRootValue.Visible = True
        Else
            LblRoot.Enabled = False
            LblRootValue.Enabled = False
        End If

        ' Muestra el tipo de orden
        CmbOutboundTypes.SelectedValue = Order.OBO_OUTBOUNDTYPE_ID
        'Muestra la fecha de la orden
        TxtOrderDate.Text = Order.OBO_ORDER_DATE.Value.ToString("dd/MM/yyyy")

        'Muestra la fecha del servicio
        If Order.OBO_SERVICE_DATE IsNot Nothing Then TxtServiceDate.Text = Order.OBO_SERVICE_DATE.Value.ToString("dd/MM/yyyy")
        'Muestra la fecha mínima del servicio
        If Order.OBO_SERVICE_DATE_MIN IsNot Nothing Then TxtServiceDateMin.Text = Order.OBO_SERVICE_DATE_MIN.Value.ToString("dd/MM/yyyy")
        'Muestra la fecha máxima del servicio
        If Order.OBO_SERVICE_DATE_MAX IsNot Nothing Then TxtServiceDateMax.Text = Order.OBO_SERVICE_DATE_MAX.Value.ToString("dd/MM/yyyy")

        ' An unknown state code leaves the state label unchanged instead of failing on the lookup.
        If States.ContainsKey(Order.OBO_STATE) Then LblStateValue.Text = States(Order.OBO_STATE)

        'Se muestra si quien la creo y cuando
        LblCreatedByValue.Text = Order.OBO_CREATED_BY
        LblCreatedOnValue.Text = Order.OBO_CREATED_ON

        TxtNote.Text = Order.OBO_NOTE
        ' Overwrites the default priority of 3 set near the top with the order's stored priority.
        TxtPriority.Text = Order.OBO_PRIORITY

        ' muestra los datos de ciudad de las bodegas
        If CmbStores.SelectedValue <> "0" AndAlso Order.OBO_STORE_CITY_ID Then
            'se carga la bodega
            oStores = TmtStoresDao.GetById(CmbStores.SelectedValue)

            ' carga la ciudad segun el cliente
            oStoreCities = TmtCitiesDao.GetById(Order.OBO_STORE_CITY_ID)
            LblStoreCityValue.Text = oStoreCities.CIT_NAME

            ShowStoreCitiesBtns(2)
        End If

        If Order.OBO_STORE_PHONE IsNot Nothing Then
            TxtStorePhone.Text = Order.OBO_STORE_PHONE
        End If

        If Order.OBO_STORE_ADDRESS IsNot Nothing Then
            TxtStoreAddress.Text = Order.OBO_STORE_ADDRESS
        End If

        ' muestra los datos de ciudad de las bodegas 2
        If CmbStores2.SelectedValue <> "0" AndAlso Order.OBO_STORE2_CITY_ID IsNot Nothing Then
            LblStore2CityValue.Text = ""
            'se carga la bodega
            oStores2 = TmtStoresDao.GetById(CmbStores2.SelectedValue)

            ' carga la ciudad segun el cliente
            oStore2Cities = TmtCitiesDao.GetById(Order.OBO_STORE2_CITY_ID)
            LblStore2CityValue.Text = oStore2Cities.CIT_NAME

            ShowStore2CitiesBtns(2)
        End If

        If Order.OBO_STORE2_PHONE IsNot Nothing Then
            TxtStore2Phone.Text = Order.OBO_STORE2_PHONE
        End If

        If Order.OBO_STORE2_ADDRESS IsNot Nothing Then
            TxtStore2Address.Text = Order.OBO_STORE2_ADDRESS
        End If

        'Se cargan permisos, la data y opciones
        DgvOptions()

        'Se muestra la data del grid , se obtienen los datos del item
        Dim i As Int64 = 0
        ' Row i of the grid is paired with the i-th element of OolItems, so the grid must list the
        ' lines in the same order. Each line is also indexed in hItems by its item id.
        For Each Item In OolItems
            hItems.Add(Item.OOL_ITEM_ID, Item)
            'item desactivado
            If Item.OOL_ENABLED = "N" Then
                ' Only the enabled cell of a disabled line is tinted; the rest of the row keeps
                ' its normal style.
                DataGridView1.Rows(i).Cells("OOL_ENABLED").Style.BackColor = Color.LightSalmon
            End If
            i += 1

        Next

        ' Se inicializa el contador de cantidades
        CountQty()
    End Sub

    ''' <summary>
    ''' Establece las validaciones para los controles
    ''' </summary>
    Private Sub InvalidateControls()
        ' Every control set here follows one rule: it is editable only while the state code is
        ' "PE". If DgvOptions runs after this method, it sets TlsDelete.Enabled again from the row
        ' count alone.
        TxtOrder.ReadOnly = Not (Order.OBO_STATE = "PE")
        BtnCustomers.Enabled = (Order.OBO_STATE = "PE")
        BtnCustomersSupr.Enabled = (Order.OBO_STATE = "PE")
        CmbOutboundTypes.Enabled = (Order.OBO_STATE = "PE")
        TxtOrderDate.ReadOnly = Not (Order.OBO_STATE = "PE")
        TxtServiceDate.ReadOnly = Not (Order.OBO_STATE = "PE")
        TxtNote.ReadOnly = Not (Order.OBO_STATE = "PE")
        TlsAdd.Enabled = (Order.OBO_STATE = "PE")
        TlsDelete.Enabled = (Order.OBO_STATE = "PE")
        ' In other states the save button is hidden rather than disabled.
        BtnSave.Visible = (Order.OBO_STATE = "PE")
        DataGridView1.ReadOnly = Not (Order.OBO_STATE = "PE")
    End Sub

    ''' <summary>
    ''' Establece los literales del formulario
    ''' </summary>
    Private Sub SetResources()
        ' Strings come from the resx file named by My.Resources.langFile. A key missing from that
        ' file makes GetString return Nothing, which leaves the control with empty text.
        Using actualResourceSet As New ResXResourceSet(My.Resources.langFile)
            Me.Text = actualResourceSet.GetString("TobOutboundOrdersFrmLbl")

            ' The title depends on Action, so Action must be set before this method runs.
            If Action = ActionForm.CREAR Then
                LblTitle.Text = actualResourceSet.GetString("TobOutboundOrdersTitleCreateLbl")
            Else
                LblTitle.Text = actualResourceSet.GetString("TobOutboundOrdersTitleEditLbl")
            End If

            BtnSave.Text = actualResourceSet.GetString("AppSaveBtn")
            BtnClose.Text = actualResourceSet.GetString("AppCloseBtn")
            BtnSaveAndClose.Text = actualResourceSet.GetString("AppSaveAndCloseBtn")

            TabGeneral.Text = actualResourceSet.GetString("TobOutboundOrdersHeaderGroupGrp")
            LblId.Text = actualResourceSet.GetString("TobOutboundOrdersIdLbl")
            LblRoot.Text = actualResourceSet.GetString("TobOutboundOrdersCopyOfLbl")
            LblOrder.Text = actualResourceSet.GetString("TobOutboundOrdersDocumentLbl")
            LblPurchaseOrder.Text = actualResourceSet.GetString("TobOutboundOrdersPurchaseOrderLbl")
            LblOrderDate.Text = actualResourceSet.GetString("TobOutboundOrdersOrderDateLbl")
            LblOutboundType.Text = actualResourceSet.GetString("TobOutboundOrdersOutboundTypeLbl")
            LblPriority.Text = actualResourceSet.GetString("TobOutboundOrdersPriorityLbl")

            LblServiceDate.Text = actualResourceSet.GetString("TobOutboundOrdersServiceDateLbl")
            LblServiceDateMin.Text = actualResourceSet.GetString("TobOutboundOrdersServiceDateMinLbl")
            LblServiceDateMax.Text = actualResourceSet.GetString("TobOutboundOrdersServiceDateMaxLbl")

            LblState.Text = actualResourceSet.GetString("TobOutboundOrdersStateLbl")
            LblCreatedBy.Text = actualResourceSet.GetString("AudCreatedByLbl")
            LblCreatedOn.Text = actualResourceSet.GetString("AudCreatedOnLbl")
            LblNote.Text = actualResourceSet.GetString("TobOutboundOrdersNoteLbl")

            TabCustomer.Text = actualResourceSet.GetString("TobOutboundOrdersCustomerLbl")
            LblCustomer.Text = actualResourceSet.GetString("TobOutboundOrdersCustomerLbl")
            LblNit.Text = actualResourceSet.GetString("TobOutboundOrdersCustomerNitLbl")
            GrpDelivery.Text = actualResourceSet.GetString("TobOutboundOrdersStoreGrp")
            LblStore.Text = actualResourceSet.GetString("TobOutboundOrdersStoreLbl")
            LblStoreCity.Text = actualResourceSet.GetString("TobOutboundOrdersStoreCityLbl")
            LblStorePhone.Text = actualResourceSet.GetString("TobOutboundOrdersStorePhoneLbl")
            LblStoreAddress.Text = actualResourceSet.GetString("TobOutboundOrdersStoreAddressLbl")

            ' The second-store group reuses the first group's label keys, so both groups show
            ' identical field captions.
            GrpStore.Text = actualResourceSet.GetString("TobOutboundOrdersStore2Grp")
            LblStore2.Text = actualResourceSet.GetString("TobOutboundOrdersStoreLbl")
            LblStore2City.Text = actualResourceSet.GetString("TobOutboundOrdersStoreCityLbl")
            LblStore2Phone.Text = actualResourceSet.GetString("TobOutboundOrdersStorePhoneLbl")
            LblStore2Address.Text = actualResourceSet.GetString("TobOutboundOrdersStoreAddressLbl")

            LblDocument2.Text = actualResourceSet.GetString("TobOutboundOrdersLblDocument2")
            LblInvoice.Text = actualResourceSet.GetString("TobOutboundOrdersLblInvoice")

            TlsView.Text = actualResourceSet.GetString("AppViewTls")
            TlsAdd.Text = actualResourceSet.GetString("AppAddTls")
            TlsDelete.Text = actualResourceSet.GetString("AppDeleteTls")
            TlsSubstitute.Text = actualResourceSet.GetString("TobOutboundOrdersLinesSubstituteLbl")

            LblTotal.Text = actualResourceSet.GetString("AppTotalQtyLbl")
            LblPathMenu.Text = actualResourceSet.GetString("TobOutboundOrdersPathMenuLbl")
            TabInfo.Text = actualResourceSet.GetString("TobOutboundOrdersTabInfo")

            lblCarrierType.Text = actualResourceSet.GetString("TobOutboundOrdersCrtName")
            lblTrackingNumber.Text = actualResourceSet.GetString("TobOutboundOrdersTrackingNumber")
        End Using

        ' The audit labels are visible only when editing; LoadData fills their values in every
        ' mode.
        LblCreatedBy.Visible = Action = ActionForm.EDITAR
        LblCreatedByValue.Visible = Action = ActionForm.EDITAR
        LblCreatedOn.Visible = Action = ActionForm.EDITAR
        LblCreatedOnValue.Visible = Action = ActionForm.EDITAR
    End Sub

    ''' <summary>
    ''' Set stytle to DataGridView
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()
        'All columns are hidden first
        For Each column As DataGridViewColumn In DataGridView1.Columns

            ' Every column starts hidden; the calls below then configure by name the line columns
            ' the form displays.
            column.Visible = False
        Next
        Using actualResourceSet As New ResXResourceSet(My.Resources.langFile)

            ' Column names must match the bound properties of the line rows, because the alignment
            ' code below indexes Columns by name. An unknown name returns Nothing there and the
            ' property access then fails.
            ApplyCustomStyleDColumn(DataGridView1, "MAI_SKU", actualResourceSet.GetString("TmtItemsSkuLbl"), 100, 1, True, Nothing)

            ApplyCustomStyleDColumn(DataGridView1, "MAI_DESCRIPTION", actualResourceSet.GetString("TmtItemsDescriptionLbl"), 280, 3, True, Nothing)

            ApplyCustomStyleDColumn(DataGridView1, "OOL_QTY", actualResourceSet.GetString("AppQty1Lbl"), 90, 4, False, Nothing)

            ApplyCustomStyleDColumn(DataGridView1, "OOL_QTY_CS", actualResourceSet.GetString("AppQty1CsLbl"), 90, 5, False, Nothing)

            ApplyCustomStyleDColumn(DataGridView1, "OOL_QTY_BOOKED", actualResourceSet.GetString("TobOutboundOrderLines_QtyBookedLbl"), 130, 6, False, Nothing)

            ApplyCustomStyleDColumn(DataGridView1, "OOL_QTY_ALLOCATED", actualResourceSet.GetString("TobOutboundOrderLines_QtyAllocatedLbl"), 130, 7, False, Nothing)

            ApplyCustomStyleDColumn(DataGridView1, "OOL_QTY_PICKED", actualResourceSet.GetString("TobOutboundOrderLines_QtyCollectedLbl"), 130, 8, False, Nothing)

            ApplyCustomStyleDColumn(DataGridView1, "OOL_QTY_DELIVERY", actualResourceSet.GetString("AppQtyDeliveryLbl"), 130, 10, False, Nothing)

            ApplyCustomStyleDColumn(DataGridView1, "OOL_QTY_DELIVERY_CS", actualResourceSet.GetString("AppQtyDeliveryCsLbl"), 130, 11, False, Nothing)

            ApplyCustomStyleDColumn(DataGridView1, "UOM_DESCRIPTION", actualResourceSet.GetString("TobOutboundOrderLinesUomLbl"), 90, 12, True, Nothing)

            ApplyCustomStyleDColumn(DataGridView1, "OOL_PACKAGING", actualResourceSet.GetString("VinLpnsVo1PackagingLbl"), 90, 13, True, Nothing)

            ApplyCustomStyleDColumn(DataGridView1, "OOL_TAXES", actualResourceSet.GetString("TobOutboundOrderLinesTaxesLbl"), 100, 15, False, Nothing)

            ApplyCustomStyleDColumn(DataGridView1, "OOL_PRICE", actualResourceSet.GetString("TobOutboundOrderLinesPriceLbl"), 100, 16, False, Nothing)

            ApplyCustomStyleDColumn(DataGridView1, "OOL_PRICETAX", actualResourceSet.GetString("TobOutboundOrderLinesPriceTaxLbl"), 100, 17, False, Nothing)

            ApplyCustomStyleDColumn(DataGridView1, "OOL_VALUE", actualResourceSet.GetString("AppReference1Lbl"), 100, 18, False, Nothing)

            ApplyCustomStyleDColumn(DataGridView1, "OOL_REFERENCE", actualResourceSet.GetString("AppReference2Lbl"), 100, 19, False, Nothing)

            ApplyCustomStyleDColumn(DataGridView1, "OOL_ENABLED", actualResourceSet.GetString("TobOutboundOrderLinesEnabledLbl"), 90, 20, False, Nothing)

            'alignment for the next columns
            DataGridView1.Columns("OOL_TAXES").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' Format "C" uses the current culture's currency symbol and decimals; under en-US, for
            ' example, 1234.5 is shown as $1,234.50.
            DataGridView1.Columns("OOL_TAXES").DefaultCellStyle.Format = "C"

            DataGridView1.Columns("OOL_PRICE").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns("OOL_PRICE").DefaultCellStyle.Format = "C"

            DataGridView1.Columns("OOL_PRICETAX").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns("OOL_PRICETAX").DefaultCellStyle.Format = "C"

            'editable column
            DataGridView1.Columns("OOL_QTY").DefaultCellStyle.BackColor = Color.PaleGoldenrod
        End Using

    End Sub

    ''' <summary>
    ''' Cerrar form
    ''' </summary>
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        ' Closes without saving; anything typed since the last save is not written.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validar formulario
    ''' </summary>
    ''' <returns>True is valid</returns>
    Private Function ValidateForm() As Boolean
        ' The function name doubles as the result variable. It starts True, and each failed check
        ' sets it False and appends a line to ValidateText, so all problems are reported together.
        ValidateForm = True
        Dim ValidateText As String = ""
        Using actualResourceSet As New ResXResourceSet(My.Resources.langFile)
            If TxtOrder.Text.Trim = String.Empty Then
                ValidateText &= actualResourceSet.GetString("TobOutboundOrdersOrderAlert") & vbLf
                ValidateForm = False
            End If

            ' CTypeDateString returns Nothing for text it cannot read as a date, which is how an
            ' empty or malformed order date is caught.
            If CTypeDateString(TxtOrderDate.Text, Nothing) Is Nothing Then
                ValidateText &= actualResourceSet.GetString("TobOutboundOrdersOrderDateAlert") & vbLf
                ValidateForm = False
            End If

            ' vaida rango de fechas valido
            If CTypeDateString(TxtOrderDate.Text, Nothing) IsNot Nothing AndAlso CTypeDateString(TxtServiceDate.Text, Nothing) IsNot Nothing Then
                ' The service date is optional and is checked only when both dates can be read.
                ' Equal dates pass; only a service date strictly before the order date fails.
                If CTypeDate(TxtOrderDate.Text, Nothing) > CTypeDate(TxtServiceDate.Text, Nothing) Then
                    ValidateText &= actualResourceSet.GetString("TobOutboundOrdersServiceDateAlert") & vbLf
                    ValidateForm = False
                End If
            End If

            'Valida que escoja un cliente
            If oCustomer Is Nothing Then
                ValidateText &= actualResourceSet.GetString("TobOutboundOrdersCustomerAlert") & vbLf
                ValidateForm = False
            End If

            ' "0" is the value that means no store was picked; the same applies to the outbound
            ' type below, which is also missing when its list has no selection.
            If CmbStores.SelectedValue = "0" Then
                ValidateText &= actualResourceSet.GetString("TobOutboundOrdersStoreAlert") & vbLf
                ValidateForm = False
            End If

            ' An empty selection and the placeholder "0" are both treated as a missing outbound
            ' type.
            If CmbOutboundTypes.SelectedValue Is Nothing OrElse CmbOutboundTypes.SelectedValue = "0" Then
                ValidateText &= actualResourceSet.GetString("TobOutboundOrdersOutboundTypeAlert") & vbLf
                ValidateForm = False
            End If

            'Prioridad
            Dim priorityValue As Long
            ' The priority must be a whole number above zero: "3" passes, while "0", "-2", "2.5"
            ' and empty text each fail.
            If Not Long.TryParse(TxtPriority.Text.Trim, priorityValue) OrElse priorityValue <= 0 Then
                ValidateText &= actualResourceSet.GetString("TobOutboundOrdersPriorityAlert") & vbLf
                ValidateForm = False
            End If

            For Each Row As DataGridViewRow In DataGridView1.Rows

                ' Each line with quantity 0 adds a message ending in its 1-based row number and
                ' ")"; the third row, for example, gives the alert text followed by "3)".
                If Row.Cells("OOL_QTY").Value = 0 Then
                    ValidateText &= actualResourceSet.GetString("TobOutboundOrdersItemQtyAlert") & Row.Index + 1 & ")" & vbLf
                    ValidateForm = False
                End If
            Next

            If Not ValidateForm Then
                ' A single box lists every collected message, each on its own line.
                MessageBox.Show(ValidateText, actualResourceSet.GetString("TobOutboundOrdersMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End Using
        Return ValidateForm
    End Function

    ''' <summary>
    ''' save Record at DB
    ''' </summary>
    Private Sub Save()
        Try
            ' Owner and depot always come from the session context, never from the form.
            Order.OBO_OWNER_ID = ctx.Owner.OWN_ID
            Order.OBO_DEPOT_ID = ctx.Depot.DPT_ID
            Order.OBO_ORDER = TxtOrder.Text
            Order.OBO_PURCHASE_ORDER = TxtPurchaseOrder.Text
            Order.OBO_ORDER_DATE = CTypeDateString(TxtOrderDate.Text, Nothing)
            Order.OBO_OUTBOUNDTYPE_ID = CmbOutboundTypes.SelectedValue
            Order.OBO_PRIORITY = TxtPriority.Text
            Order.OBO_SERVICE_DATE = CTypeDateString(TxtServiceDate.Text, Nothing)
            Order.OBO_SERVICE_DATE_MIN = CTypeDateString(TxtServiceDateMin.Text, Nothing)
            Order.OBO_SERVICE_DATE_MAX = CTypeDateString(TxtServiceDateMax.Text, Nothing)
            Order.OBO_NOTE = TxtNote.Text

            ' Index 0 is skipped, so choosing the first carrier entry leaves the order's existing
            ' carrier type unchanged.
            If cmbTransporte.SelectedIndex > 0 Then
                Order.OBO_CARRIER_TYPE_ID = CType(cmbTransporte.SelectedValue, Decimal)
            End If

            ' An empty box keeps the tracking number, document 2 and invoice the order already
            ' holds instead of clearing them; non-empty values are trimmed before they are stored.
            If Not String.IsNullOrEmpty(txtTrackingNumber.Text) Then
                Order.OBO_TRACKING_NUMBER = txtTrackingNumber.Text.Trim()
            End If

            If Not String.IsNullOrEmpty(TxtDocument2.Text) Then
                Order.OBO_ORDER2 = TxtDocument2.Text.Trim()
            End If

            If Not String.IsNullOrEmpty(TxtInvoice.Text) Then
                Order.OBO_INVOICE = TxtInvoice.Text.Trim()
            End If

            ' Requires oCustomer to be set; ValidateForm reports its absence, so it must pass
            ' before Save is called.
            Order.OBO_CUSTOMER_ID = oCustomer.CST_ID

            ' The store id is stored only when a store is selected; with none chosen, the previous
            ' store id on the order stays.
            If CmbStores.SelectedValue <> 0 Then
                Order.OBO_STORE_ID = CmbStores.SelectedValue
            End If

            ' City ids come from the objects fetched in LoadData, not from a control, so a city is
            ' written only if it was looked up.
            If oStoreCities IsNot Nothing Then
                Order.OBO_STORE_CITY_ID = oStoreCities.CIT_ID
            End If

            ' Phone and address follow the same keep-if-empty rule but are stored untrimmed.
            If TxtStorePhone.Text <> "" Then
                Order.OBO_STORE_PHONE = TxtStorePhone.Text
            End If

            If TxtStoreAddress.Text <> "" Then
                Order.OBO_STORE_ADDRESS = TxtStoreAddress.Text
            End If

            'bodega 2
            If CmbStores2.SelectedValue <> 0 Then
                Order.OBO_STORE2_ID = CmbStores2.SelectedValue
            End If

            If oStore2Cities IsNot Nothing Then
                Order.OBO_STORE2_CITY_ID = oStore2Cities.CIT_ID
            End If

            If TxtStore2Phone.Text <> "" Then
                Order.OBO_STORE2_PHONE = TxtStore2Phone.Text
            End If

            If TxtStore2Address.Text <> "" Then
                Order.OBO_STORE2_ADDRESS = TxtStore2Address.Text
            End If

            ' The object returned by Create or Update replaces Order, so later reads of Order see
            ' what the DAO returned.
            Select Case Action
                Case ActionForm.CREAR 'INSERT
                    Order = TobOutboundOrdersDao.Create(Order, ctx.UserName)
                Case ActionForm.EDITAR  'UPDATE
                    Order = TobOutboundOrdersDao.Update(Order, ctx.UserName)
            End Select

            'Current grid row is marked as unchanged
            If DataGridView1.CurrentRow IsNot Nothing Then
                Dim currentRow = CType(DataGridView1.CurrentRow.DataBoundItem, VOB_OUTBOUND_ORDERLINES_VO1)
                Context.Entry(currentRow).State = EntityState.Unchanged
            End If

            ' Commits the line changes tracked by Context; the order itself was already written by
            ' the DAO call above.
            Context.SaveChanges()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Delete is enabled whenever the grid has rows, whatever the order state. The count label is
    ''' the localized text followed by DataGridView1.RowCount, so four rows give the text followed
    ''' by 4.
    ''' </summary>
    Private Sub DgvOptions()
        If DataGridView1.Rows.Count > 0 Then
            TlsDelete.Enabled = True
        Else
            TlsDelete.Enabled = False
        End If

        Using actualResourceSet As New ResXResourceSet(My.Resources.langFile)

            TlsDgvCount.Text = actualResourceSet.GetString("AppRowCountLbl") & DataGridView1.RowCount
        End Using
    End Sub

End Class
