Partial Public Class CreateMaterialMasterForm_Mod
    Inherits System.Windows.Forms.Form

    ''' <summary>From the menu: a new item.</summary>
    Public Sub New(ByRef ctx As FensaLia.SecurityContext)
        ' Calling the full constructor with no Row means _Row stays Nothing, so Load takes the
        ' create path and the category list selects its default node.
        Me.New(ctx, Util.ActionForm.CREATE)
    End Sub

    ''' <summary>
    ''' Opens the item master to create an item (Row Nothing) or to edit the item of a row of the
    ''' item list, which carries MAI_ID and MAI_CATEGORY_ID.
    ''' </summary>
    Public Sub New(ByRef ctx As FensaLia.SecurityContext, ByVal action As Util.ActionForm, Optional ByVal Row As DataRow = Nothing)
        InitializeComponent()
        Me.ctx = ctx
        Me.service = New Service
        ' The action has to be stored before SetResources runs, because the window title and the
        ' confirmation texts are chosen from it.
        Me.action = action
        Me._Row = Row
        ' Runs after InitializeComponent, since it writes text into controls that the designer
        ' code creates.
        SetResources()
    End Sub

    ''' <summary>
    ''' Order matters here. The grid columns come first, then the item, then the list sources, and
    ''' only then the values. Setting SelectedValue before a list has its DataSource would select
    ''' nothing. Any exception is shown and the form stays open with whatever was filled so far.
    ''' </summary>
    Private Sub CreateMaterialMasterForm_Mod_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()
            If action = Util.ActionForm.CREATE Then
                o = New VMT_ITEMS_VO1
            Else
                ' Edit mode needs a Row carrying MAI_ID. The item is read again from the service
                ' rather than from the row, so o holds every stored field, including ones the form
                ' never shows.
                o = service.TmtMaterialMasterGetSpific(ctx.Owner.OWN_ID, CLng(_Row("MAI_ID")))
                Id_Mai = o.MAI_ID
            End If
            ' The lists are filled as a first click fills them (units: those of the item being edited), so
            ' the item's values can be shown.
            For Each Fill As EventHandler In New EventHandler() {AddressOf CmbMaterialType_Click, AddressOf CmbState_Click, AddressOf CmbClasification_Click, AddressOf CmbInitialState_Click,
                                              AddressOf CmbManageUnity_Click, AddressOf CmbPackageUnity_Click, AddressOf CmbInUnity_Click, AddressOf CmbOutUnity_Click, AddressOf CmbCategory_Click}
                ' Each handler is called directly with the form as sender. CmbCategory_Click
                ' selects the category from _Row("MAI_CATEGORY_ID") of the list row, not from o,
                ' so this call also sets the category.
                Fill(Me, EventArgs.Empty)
            Next
            ' The owner's brands and providers, with a "-" row (0) for none.
            CmbBrand.DataSource = {New VMT_BRANDS_VO1 With {.BRD_NAME = "-"}}.Concat(service.TmtBrandGetListCmb(ctx.Owner.OWN_ID)).ToList
            CmbBrand.DisplayMember = "BRD_NAME" : CmbBrand.ValueMember = "BRD_ID"
            ' The provider list is also kept in the ListProviders field, not only bound to the
            ' combo.
            ListProviders = {New VMT_PROVIDERS_VO1 With {.PRV_NAME = "-"}}.Concat(service.TmtProvidersGetListCmb(ctx.Owner.OWN_ID)).ToList
            CmbProvider.DataSource = ListProviders
            CmbProvider.DisplayMember = "PRV_NAME" : CmbProvider.ValueMember = "PRV_ID"
            If action = Util.ActionForm.CREATE Then
                Clean()
                ' The pages of the item's lists need a saved item: they stay closed while creating.
                changeTab = True
            Else
                TxtSku.Text = o.MAI_SKU
                ' The SKU cannot be edited here. Save still copies TxtSku.Text, so the stored SKU
                ' is sent back unchanged.
                TxtSku.ReadOnly = True
                TxtSku2.Text = o.MAI_SKU2
                TxtDescription.Text = o.MAI_DESCRIPTION
                ' A null number field gives an empty text, which Save maps back to Nothing. Price
                ' is the exception: Save converts it with CDec, and text that is not a number
                ' makes CDec throw.
                TxtPrice.Text = o.MAI_PRICE.ToString
                TxtShelfLife.Text = o.MAI_SHELF_LIFE.ToString
                CmbMaterialType.SelectedValue = o.MAI_ITEMTYPE_ID
                CmbState.SelectedValue = o.MAI_STATE
                ' A null classification selects the entry whose value is "", if the list has one.
                CmbClasification.SelectedValue = If(o.MAI_SLOTTING_CLASSIFICATION, "")
                CmbManageUnity.SelectedValue = o.MAI_UOM_HANDLING_ID
                ' A null packing unit becomes 0, which Save turns back into Nothing. For example,
                ' Nothing → 0 → Nothing round-trips unchanged.
                CmbPackageUnity.SelectedValue = If(o.MAI_UOM_PACKING_ID, 0L)
                TxtPacking.Text = o.MAI_PACKAGING.ToString
                CmbInUnity.SelectedValue = o.MAI_UOM_INBOUND_ID
                CmbOutUnity.SelectedValue = o.MAI_UOM_OUTBOUND_ID
                TxtStockMin.Text = o.MAI_STOCK_MIN.ToString
                TxtStockMax.Text = o.MAI_STOCK_MAX.ToString
                TxtPickingMin.Text = o.MAI_PICKING_MIN.ToString
                TxtPickingMax.Text = o.MAI_PICKING_MAX.ToString
                txtTolerancia.Text = o.MAI_TOLERANCE.ToString
                CmbInitialState.SelectedValue = o.MAI_QA_STATE_DEFAULT
                ' Only "Y" checks a box; "N", null or any other value leaves it unchecked. Save
                ' always writes back "Y" or "N".
                ChbLot.Checked = o.MAI_LOT = "Y"
                ChbSerial.Checked = o.MAI_SERIAL_NUMBER = "Y"
                ChbWeight.Checked = o.MAI_WEIGHING = "Y"
                ChbEndDate.Checked = o.MAI_EXPIRY_DATE = "Y"
                ChbCreateDate.Checked = o.MAI_CREATED_DATE = "Y"
                ' Null brand or provider ids map to 0 and so select the "-" entry.
                CmbBrand.SelectedValue = If(o.MAI_BRAND_ID, 0L)
                CmbProvider.SelectedValue = If(o.MAI_PROVIDER_ID, 0L)
            End If
        Catch ex As Exception
            ' The error is shown but the form is not closed.
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SetResources()
        ' The title key depends on the action, and LblTitle copies the resolved title.
        Me.Text = Util.GetResxMessage(If(action = Util.ActionForm.CREATE, "TmtMaterialMasterTitleCreateFrm", "TmtMaterialMasterTitleUpdateFrm"))
        LblTitle.Text = Me.Text
        BtnSave.Text = Util.GetResxMessage("AppSaveBtn")
        BtnClose.Text = Util.GetResxMessage("AppCloseBtn")
        GbFrm.Text = Util.GetResxMessage("AppInformationGrp")
        LblSku.Text = Util.GetResxMessage("AppSkuLbl")
        LblSku2.Text = Util.GetResxMessage("TmtMaterialMasterSku2Lbl")
        LblDescription.Text = Util.GetResxMessage("AppDescriptionLbl")
        LblMaterialType.Text = Util.GetResxMessage("TmtMaterialMasterTypeLbl")
        LblState.Text = Util.GetResxMessage("AppStateLbl")
        LblClasification.Text = Util.GetResxMessage("TmtMaterialMasterClasificationLbl")
        LblPrice.Text = Util.GetResxMessage("TmtMaterialMasterPriceLbl")
        Label1.Text = Util.GetResxMessage("TmtMaterialMasterCategoryLbl")
        LblShelfLife.Text = Util.GetResxMessage("TmtMaterialMasterShelfLifeLbl")
        LblBrand.Text = Util.GetResxMessage("TmtMaterialMasterBrandLbl")
        LblProvider.Text = Util.GetResxMessage("TmtMaterialMasterProviderLbl")
        TabPage1.Text = Util.GetResxMessage("TmtMaterialMasterGeneralTab")
        GbUnitMeasure.Text = Util.GetResxMessage("TmtMaterialMasterUnitMeasureGrp")
        LblManageUnity.Text = Util.GetResxMessage("TmtMaterialMasterManageUnityLbl")
        LblPackageUnity.Text = Util.GetResxMessage("TmtMaterialMasterPackageUnityLbl")
        LblPacking.Text = Util.GetResxMessage("AppPackingLbl")
        LblEntryUnity.Text = Util.GetResxMessage("TmtMaterialMasterInUnityLbl")
        LblOutUnity.Text = Util.GetResxMessage("TmtMaterialMasterOutUnityLbl")
        GbInventoryControl.Text = Util.GetResxMessage("TmtMaterialMasterInventoryControlGrp")
        ChbLot.Text = Util.GetResxMessage("TmtItemsLotLbl")
        ChbSerial.Text = Util.GetResxMessage("TmtItemsSerialLbl")
        ChbWeight.Text = Util.GetResxMessage("AppWeightLbl")
        ChbEndDate.Text = Util.GetResxMessage("TmtItemsExpiryDateLbl")
        ChbCreateDate.Text = Util.GetResxMessage("TmtMaterialMasterCreatedDateChb")
        GbInventoryLevel.Text = Util.GetResxMessage("TmtMaterialMasterInventoryLevelGrp")
        LblStockMin.Text = Util.GetResxMessage("TmtQueryMaterialMasterStockMinGrid")
        LblStockMax.Text = Util.GetResxMessage("TmtQueryMaterialMasterStockMaxGrid")
        LblPickingMin.Text = Util.GetResxMessage("TmtMaterialMasterPickingMinLbl")
        LblPickingMax.Text = Util.GetResxMessage("TmtMaterialMasterPickingMaxLbl")
        GbExcessQualityControl.Text = Util.GetResxMessage("TmtMaterialMasterQualityControlGrp")
        LblInitialState.Text = Util.GetResxMessage("TmtMaterialMasterInitialStateLbl")
        LblTolerance.Text = Util.GetResxMessage("TmtMaterialMasterToleranceLbl")
        For Each Page As TabPage In {tpUnidadMedida, tpCaracteristicas, tpMaximosMinimos, tpItemInboundWorks, tpComponentes, tpInventario, tpMovimiento, tpAuditoria, tpConfiguracionInventario}
            ' Substring(2) drops the two-letter prefix of the page name. For example, tpInventario
            ' gives the key "TmtMaterialMasterInventarioTab". Every listed page needs such a
            ' prefix.
            Page.Text = Util.GetResxMessage("TmtMaterialMaster" & Page.Name.Substring(2) & "Tab")
        Next
    End Sub

    ''' <summary>
    ''' Loads one page of the item's stock in the owner's depot, through the query texts that the
    ''' service builds (key "1" the rows, key "2" how many there are in all).
    ''' </summary>
    Private Sub LoadInventory(Mai_Id As Decimal)
        Try
            Cursor.Current = Cursors.WaitCursor
            ' Sort order, first row and page size all come from the inventory grid, so each page
            ' or sort change in the grid asks for a new query.
            Dim Query As Hashtable = service.TmtGetInventoryItemsQueryString(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, CCLDatagridControlInventario.CCLOrdenamiento(), CCLDatagridControlInventario.CCLPaginacionRegistroInicial(True), CCLDatagridControlInventario.CCLPaginacionCantidadRegistros, Mai_Id)
            ' The total count is passed along with the page so the grid can size its paging.
            CCLDatagridControlInventario.DataSource(service.TmtGetInventoryItemsQueryResultSet(Query("1")), CLng(Query("2")))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Resetting in Finally restores the cursor even when the query or the binding fails.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        ' When validation fails nothing else happens: no confirmation is asked and the form stays
        ' open.
        If ValidateFields() Then
            ' Answering No leaves the form open with the edits in place.
            If MessageBox.Show(Util.GetResxMessage(If(action = Util.ActionForm.CREATE, "TmtMaterialMasterMsgBoxConfirm1Alert", "TmtMaterialMasterMsgBoxConfirm2Alert")),
                               Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                Try
                    Save()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Returning here skips the success message and the close, so DialogResult
                    ' stays unset and the user can correct and save again.
                    Return
                End Try
                MessageBox.Show(Util.GetResxMessage(If(action = Util.ActionForm.CREATE, "TmtMaterialMasterCreatedAlert", "TmtMaterialMasterEditedAlert")),
                                Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                ' Setting OK tells the calling form that the user confirmed the save.
                DialogResult = DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the item, as the fields hold it, to the service. An empty number field is sent as no
    ''' value, and "-" (0) in the optional package unit and category as none.
    ''' </summary>
    Private Sub Save()
        ' Save copies the fields onto the same o that Load created or fetched. In edit mode,
        ' properties not set here, such as MAI_ID, keep the values read from the service.
        o.MAI_OWNER_ID = ctx.Owner.OWN_ID
        o.MAI_SKU = TxtSku.Text
        o.MAI_SKU2 = TxtSku2.Text
        o.MAI_DESCRIPTION = TxtDescription.Text
        o.MAI_ITEMTYPE_ID = CLng(CmbMaterialType.SelectedValue)
        o.MAI_STATE = CmbState.SelectedValue
        o.MAI_SLOTTING_CLASSIFICATION = CmbClasification.SelectedValue
        o.MAI_PRICE = CDec(TxtPrice.Text)
        ' The CType to Long? makes the If expression nullable. Without it, Nothing would turn into
        ' 0 instead of a null value. For example, "" → Nothing and "30" → 30.
        o.MAI_SHELF_LIFE = If(TxtShelfLife.Text = "", Nothing, CType(CLng(TxtShelfLife.Text), Long?))
        ' The default node "0" and an empty selection both mean no category; "12" is sent as 12.
        o.MAI_CATEGORY_ID = If(String.IsNullOrEmpty(CmbCategory.CCLSelectedValue) OrElse CmbCategory.CCLSelectedValue = "0", Nothing, CType(CLng(CmbCategory.CCLSelectedValue), Long?))
        o.MAI_UOM_HANDLING_ID = CLng(CmbManageUnity.SelectedValue)
        ' The 0 that Load selects for a missing packing unit is sent as Nothing.
        o.MAI_UOM_PACKING_ID = If(CLng(CmbPackageUnity.SelectedValue) = 0, Nothing, CType(CLng(CmbPackageUnity.SelectedValue), Long?))
        o.MAI_PACKAGING = If(TxtPacking.Text = "", Nothing, CType(CDec(TxtPacking.Text), Decimal?))
        o.MAI_UOM_INBOUND_ID = CLng(CmbInUnity.SelectedValue)
        o.MAI_UOM_OUTBOUND_ID = CLng(CmbOutUnity.SelectedValue)
        o.MAI_STOCK_MIN = If(TxtStockMin.Text = "", Nothing, CType(CLng(TxtStockMin.Text), Long?))
        o.MAI_STOCK_MAX = If(TxtStockMax.Text = "", Nothing, CType(CLng(TxtStockMax.Text), Long?))
        o.MAI_PICKING_MIN = If(TxtPickingMin.Text = "", Nothing, CType(CLng(TxtPickingMin.Text), Long?))
        o.MAI_PICKING_MAX = If(TxtPickingMax.Text = "", Nothing, CType(CLng(TxtPickingMax.Text), Long?))
        o.MAI_TOLERANCE = If(txtTolerancia.Text = "", Nothing, CType(CDec(txtTolerancia.Text), Decimal?))
        o.MAI_QA_STATE_DEFAULT = CLng(CmbInitialState.SelectedValue)
        o.MAI_LOT = If(ChbLot.Checked, "Y", "N")
        o.MAI_SERIAL_NUMBER = If(ChbSerial.Checked, "Y", "N")
        o.MAI_WEIGHING = If(ChbWeight.Checked, "Y", "N")
        o.MAI_EXPIRY_DATE = If(ChbEndDate.Checked, "Y", "N")
        o.MAI_CREATED_DATE = If(ChbCreateDate.Checked, "Y", "N")
        ' The "-" rows in brand and provider give 0, which is sent as Nothing.
        o.MAI_BRAND_ID = If(CLng(CmbBrand.SelectedValue) = 0, Nothing, CType(CLng(CmbBrand.SelectedValue), Long?))
        o.MAI_PROVIDER_ID = If(CLng(CmbProvider.SelectedValue) = 0, Nothing, CType(CLng(CmbProvider.SelectedValue), Long?))
        ' The action chosen at construction decides between insert and update. Both calls carry
        ' the user name.
        If action = Util.ActionForm.CREATE Then
            service.TmtMaterialMasterInsert(o, ctx.UserName)
        Else
            service.TmtMaterialMasterUpdate(o, ctx.UserName)
        End If
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        ' Closing here leaves DialogResult not OK, so the calling form sees that nothing was saved
        ' through BtnSave.
        Me.Close()
    End Sub
End Class
