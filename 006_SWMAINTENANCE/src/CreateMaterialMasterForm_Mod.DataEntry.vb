' Handles data entry for a material master form: it checks the entered fields, resets them for a
' new record, fills the related grids from the service layer, and captures edits made inside grid
' cells. The drop-down lists are filled lazily on their first click, and each starts with a "-"
' placeholder whose value is 0 or an empty string, which ValidateFields then reports as no
' selection. Cell edits in the code and unit-of-measure grids are copied into the shared newEans
' and newUoms objects as the user types. The tab selection handler sets per-tab flags and marks
' each grid as loading.
Imports TorreVo
Imports PrivaTo
Imports PrivaTo.DataAccess.Models
Imports SW_MTCE_OBJECTS
Imports System.Data.Entity

Partial Public Class CreateMaterialMasterForm_Mod
        Inherits System.Windows.Forms.Form
        Implements CCLIDatagridControl


#Region "Methods"


        ''' <summary>
        ''' Gathers every failed check into one message instead of stopping at the first, then shows
        ''' them together and returns False. For example, an empty SKU plus a price of "abc"
        ''' produces two lines, the SKU message and the decimal-format message. A combo never
        ''' clicked has a SelectedValue of Nothing, which CLng turns into 0, so it fails the same
        ''' way as the "-" placeholder.
        ''' </summary>
        Private Function ValidateFields()
            Try
                Dim errorMessage As String = String.Empty
                Dim resultNumeric As Decimal

                ' Each error message is ended with vbCr, so the messages show one per line in the
                ' box.
                If String.IsNullOrEmpty(TxtSku.Text) Then
                    errorMessage += Util.GetResxMessage("TmtQueryMaterialMasterSkuErrorMessage") + vbCr
                End If
                If String.IsNullOrEmpty(Me.TxtDescription.Text) Then
                    errorMessage += Util.GetResxMessage("TmtQueryMaterialMasterDescriptionErrorMessage") + vbCr
                End If
                If CLng(Me.CmbMaterialType.SelectedValue) = 0 Then
                    errorMessage += Util.GetResxMessage("TmtQueryMaterialMasterTypeErrorMessage") + vbCr
                End If
                ' State values are strings, so the "-" entry carries "" and is rejected here, as
                ' is Nothing when the list was never loaded.
                If String.IsNullOrEmpty(Me.CmbState.SelectedValue) Then
                    errorMessage += Util.GetResxMessage("TmtQueryMaterialMasterStateErrorMessage") + vbCr
                End If
                If String.IsNullOrEmpty(Me.TxtPrice.Text) Then
                    errorMessage += Util.GetResxMessage("TmtQueryMaterialMasterPriceErrorMessage") + vbCr
                Else
                    ' Price is only checked for decimal format when it is not empty, so an empty
                    ' price gives exactly one message, not two.
                    If Not Decimal.TryParse(Me.TxtPrice.Text, resultNumeric) Then
                        errorMessage += Util.GetResxMessage("TmtQueryMaterialMasterPriceValidateDecimalMessage") + vbCr
                    End If
                End If
                If CLng(Me.CmbManageUnity.SelectedValue) = 0 Then
                    errorMessage += Util.GetResxMessage("TmtQueryMaterialMasterManageUnityErrorMessage") + vbCr
                End If
                If CLng(Me.CmbInUnity.SelectedValue) = 0 Then
                    errorMessage += Util.GetResxMessage("TmtQueryMaterialMasterInUnityErrorMessage") + vbCr
                End If
                If CLng(Me.CmbOutUnity.SelectedValue) = 0 Then
                    errorMessage += Util.GetResxMessage("TmtQueryMaterialMasterOutUnityErrorMessage") + vbCr
                End If
                ' Packing text is required only when a package unit has been chosen. If the
                ' package combo was never loaded, or still shows "-" (value 0), TxtPacking may
                ' stay empty.
                If CmbPackageUnity.DataSource IsNot Nothing Then
                    If CLng(Me.CmbPackageUnity.SelectedValue) <> 0 Then
                        errorMessage += IIf(String.IsNullOrEmpty(Me.TxtPacking.Text), Util.GetResxMessage("TmtQueryMaterialMasterPickingErrorMessage") + vbCr, String.Empty)
                    End If
                End If
                ' This message is a literal Spanish string, while the others come from the
                ' resource file.
                If CLng(Me.CmbInitialState.SelectedValue) = 0 Then
                    errorMessage += "- Seleccione un Estado de calidad inicial" + vbCr
                End If

                ' The user sees the errors only here. A non-empty message means at least one check
                ' failed.
                If (Not String.IsNullOrEmpty(errorMessage)) Then
                    MessageBox.Show(errorMessage, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                Return True
            Catch ex As Exception
                ' An unexpected error during validation, such as a SelectedValue that CLng cannot
                ' convert, is shown to the user and treated as invalid input.
                MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Prepara los controles del formulario para crear un objeto nuevo
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub Clean()
            ' Resets both SKU boxes and the numeric limit fields to empty. The lazily filled
            ' combos are set to 0, the ID of their "-" placeholder entry.
            Me.TxtSku.Text = String.Empty
            Me.TxtSku2.Text = String.Empty
            Me.TxtDescription.Text = String.Empty
            Me.TxtPrice.Text = String.Empty
            Me.CmbMaterialType.SelectedValue = 0
            ' Category uses the custom control's CCLSelectedValue rather than the standard
            ' SelectedValue.
            Me.CmbCategory.CCLSelectedValue = 0
            Me.CmbState.SelectedValue = 0
            Me.CmbClasification.SelectedValue = 0
            Me.CmbManageUnity.SelectedValue = 0
            Me.CmbPackageUnity.SelectedValue = 0
            Me.CmbInUnity.SelectedValue = 0
            Me.CmbOutUnity.SelectedValue = 0
            Me.TxtPickingMin.Text = String.Empty
            Me.TxtPickingMax.Text = String.Empty
            Me.TxtStockMin.Text = String.Empty
            Me.TxtStockMax.Text = String.Empty
            Me.txtTolerancia.Text = String.Empty
            Me.CmbInitialState.SelectedValue = 0
            ' Unchecks every option flag, so a new item starts without the date, lot, serial or
            ' weight options.
            Me.ChbCreateDate.Checked = False
            Me.ChbEndDate.Checked = False
            Me.ChbLot.Checked = False
            Me.ChbSerial.Checked = False
            Me.ChbWeight.Checked = False
        End Sub


        ''' <summary>
        ''' Keeps the fetched list in the ITEM_CYCLE_COUNTING field, so other form code can reach
        ''' the same rows that are bound to the grid.
        ''' </summary>
        Private Sub LoadConfiguracionInventario(ItemId As Long)
            Try
                Using maintenanceCtx = New MaintenanceContext
                    Cursor.Current = Cursors.WaitCursor
                    ITEM_CYCLE_COUNTING = service.VmtGetListItemCycleCounting(ItemId)
                    CCLDatagridControlConfiguracionInventario.DataSource(ITEM_CYCLE_COUNTING, ITEM_CYCLE_COUNTING.Count)
                End Using

            Catch ex As Exception
                ' Unlike the other loaders, this one passes errors to its caller instead of
                ' showing them.
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Only switches the cursor to wait and restores it afterwards; no data is loaded here.
        ''' </summary>
        Private Sub LoadCodes(Mai_Id As Decimal)
            Try
                Using maintenanceCtx = New MaintenanceContext
                    Cursor.Current = Cursors.WaitCursor


                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                ' The Finally block restores the normal cursor whether the load worked or failed.
                Cursor.Current = Cursors.Default
            End Try
        End Sub


        ''' <summary>
        ''' Caraga la grilla de las características
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub LoadCaracteristics(Mai_Id As Long)
            Try
                Using maintenanceCtx = New MaintenanceContext
                    Cursor.Current = Cursors.WaitCursor
                    ' The grid's DataSource method takes the row list and its count as two
                    ' separate arguments.
                    Me.CCLDatagridControlCaracteristicas.DataSource(service.TmtGetListItemFields(Mai_Id), service.TmtGetListItemFields(Mai_Id).Count)
                End Using

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Cursor.Current = Cursors.Default
            End Try
        End Sub

        ''' <summary>
        ''' Caraga la grilla de los máximos y mínimos
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub LoadReplenishLocations(Mai_Id As Long)
            Try
                ' The list is fetched before the wait cursor is set, so the cursor changes only
                ' while the grid is being bound.
                Dim operationList As List(Of VIN_REPLENISH_LOCATIONS_VO2) = service.TmtGetListReplenishLocations(Mai_Id)
                Using maintenanceCtx = New MaintenanceContext
                    Cursor.Current = Cursors.WaitCursor
                    CCLDatagridControlMaximosMinimos.DataSource(operationList, operationList.Count)
                    ' Hides the toolbar's edit button, so replenish rows cannot be edited from
                    ' this grid.
                    CCLDatagridControlMaximosMinimos.CCLToolBarr.Items("btnEditar").Visible = False
                End Using

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Cursor.Current = Cursors.Default
            End Try
        End Sub


        Private Sub LoadItemInboundWorks(Mai_Id As Long)
            Try
                ' Loads the item's inbound work rows for the given Mai_Id, using the same pattern
                ' as LoadReplenishLocations.
                Dim operationList As List(Of VMT_ITEMINBOUND_WORKS_VO2) = service.VmtItemInboundWorksGetList(Mai_Id)
                Using maintenanceCtx = New MaintenanceContext
                    Cursor.Current = Cursors.WaitCursor
                    CclDatagridControlItemInboundWorks.DataSource(operationList, operationList.Count)
                    ' Hides the edit button so these rows are read-only from the toolbar, as in
                    ' the maximums and minimums grid.
                    CclDatagridControlItemInboundWorks.CCLToolBarr.Items("btnEditar").Visible = False
                End Using

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Cursor.Current = Cursors.Default
            End Try
        End Sub

        ''' <summary>
        ''' Caraga la grilla de los componentes
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub LoadComponents(Mai_Id As Long)
            Try
                Using maintenanceCtx = New MaintenanceContext
                    Cursor.Current = Cursors.WaitCursor
                    ' Components, movements, audit and measure units all use the same steps: set
                    ' the wait cursor, bind the service list with its count, show any error, then
                    ' restore the cursor.
                    CCLDatagridControlComponentes.DataSource(service.TmtGetListItemComponents(Mai_Id), service.TmtGetListItemComponents(Mai_Id).Count)
                End Using

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Cursor.Current = Cursors.Default
            End Try
        End Sub

        ''' <summary>
        ''' Caraga la grilla de los movimientos de un item
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub LoadMovements(Item_Id As Long)
            Try
                Using maintenanceCtx = New MaintenanceContext
                    Cursor.Current = Cursors.WaitCursor
                    ' Kardex rows are looked up by item ID and fill the movements grid.
                    CCLDatagridControlMovimiento.DataSource(service.TmtGetListItemKardex(Item_Id), service.TmtGetListItemKardex(Item_Id).Count)
                End Using

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Cursor.Current = Cursors.Default
            End Try
        End Sub

        ''' <summary>
        ''' Caraga la grilla de los auditoria de un item
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub LoadAuditory(Item_Id As Long)
            Try
                Using maintenanceCtx = New MaintenanceContext
                    Cursor.Current = Cursors.WaitCursor
                    ' Audit rows for the item fill the audit grid. An error is shown in a plain
                    ' message box with no title.
                    CCLDatagridControlAuditoria.DataSource(service.TmtGetListItemAudit(Item_Id), service.TmtGetListItemAudit(Item_Id).Count)
                End Using

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Cursor.Current = Cursors.Default
            End Try
        End Sub


        ''' <summary>
        ''' Caraga la grilla de las unidades de medida de un item
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub LoadMeasureUnit(Item_Id As Long)
            Try
                Using maintenanceCtx = New MaintenanceContext
                    Cursor.Current = Cursors.WaitCursor
                    ' Unit-of-measure rows for the item are bound here, while the cell edits for
                    ' new units are captured by the handlers below.
                    CCLDatagridControlUnidadMedida.DataSource(service.TmtGetListItemUoms(Item_Id), service.TmtGetListItemUoms(Item_Id).Count)
                End Using

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                Cursor.Current = Cursors.Default
            End Try
        End Sub


#End Region


#Region "Code section modification"

        ''' <summary>
        ''' Set event handlers to the dgv combobox control
        ''' </summary>
        Private Sub GdvCreateCode_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
            ' A DataGridView shows a different editing control for each column type, so the type
            ' test decides which handlers apply: a ComboBox for the code type, a TextBox for the
            ' code text.
            If TypeOf e.Control Is ComboBox Then
                ' Stored in a form field so the selection handler can read the same combo.
                cmbTypeCodeCreate = CType(e.Control, ComboBox)

                If cmbTypeCodeCreate IsNot Nothing Then
                    ' SelectedIndexChanged is wired to a handler named for SelectedValueChanged.
                    ' It reads SelectedValue each time the index changes.
                    AddHandler cmbTypeCodeCreate.SelectedIndexChanged, AddressOf colTypeCode_SelectedValueChanged
                End If
            ElseIf TypeOf e.Control Is TextBox Then
                txtCodeCreate = CType(e.Control, TextBox)

                If txtCodeCreate IsNot Nothing Then
                    AddHandler txtCodeCreate.TextChanged, AddressOf txtCodeCreate_TextChanged
                    AddHandler txtCodeCreate.KeyPress, AddressOf txtCodeCreate_KeyPress
                End If
            End If
        End Sub

        ''' <summary>
        ''' Handles the SelectedValueChanged event of the ComboBox into the datagridview control
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        Private Sub colTypeCode_SelectedValueChanged(sender As Object, e As EventArgs)
            ' Writes the chosen code type into newEans, the object being built for the new code
            ' row.
            cmbTypeCodeCreate = DirectCast(sender, ComboBox)

            If cmbTypeCodeCreate.SelectedValue IsNot Nothing Then
                Dim result As Decimal
                ' EAN_ID gets the selected value only if its text parses as a Decimal, otherwise
                ' Nothing. For example, "3" is stored and "-" gives Nothing.
                newEans.EAN_ID = IIf(Decimal.TryParse(cmbTypeCodeCreate.SelectedValue.ToString(), result), cmbTypeCodeCreate.SelectedValue, Nothing)
            End If
        End Sub

        Private Sub txtCodeCreate_TextChanged(sender As Object, e As EventArgs)
            txtCodeCreate = CType(sender, TextBox)
            ' Copies the text on every change, so newEans.EAN_DESCRIPTION always matches what is
            ' typed in the cell.
            newEans.EAN_DESCRIPTION = txtCodeCreate.Text
        End Sub

        ''' <summary>
        ''' Set the max length to the control text box
        ''' </summary>
        Private Sub txtCodeCreate_KeyPress(sender As Object, e As KeyPressEventArgs)
            ' Once the text is longer than 255 characters, each further key press is marked
            ' handled and discarded. A box with 255 characters still accepts one more key.
            If CType(sender, TextBox).TextLength > 255 Then
                e.Handled = True
            End If
        End Sub


#End Region


#Region "Unite meassure section modification"

        ''' <summary>
        ''' Set event handlers to the dgv combobox control for Unite Meassure
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        Private Sub GdvCreateUniteMeassure_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
            ' Same dispatch as the code grid, but it fills newUoms: the combo chooses the unit and
            ' text cells hold numeric values.
            If TypeOf e.Control Is ComboBox Then
                cmbUoms = CType(e.Control, ComboBox)

                If cmbUoms IsNot Nothing Then
                    AddHandler cmbUoms.SelectedIndexChanged, AddressOf colUniteMeassure_SelectedValueChanged
                End If
            ElseIf TypeOf e.Control Is TextBox Then
                txtUoms = CType(e.Control, TextBox)

                If txtUoms IsNot Nothing Then
                    AddHandler txtUoms.TextChanged, AddressOf txtUniteMeassure_TextChanged
                    AddHandler txtUoms.KeyPress, AddressOf txtUniteMeassure_KeyPress
                End If
            End If
        End Sub


        ''' <summary>
        ''' Handles the SelectedValueChanged event of the ComboBox into the datagridview control for Unite Meassure
        ''' </summary>
        Private Sub colUniteMeassure_SelectedValueChanged(sender As Object, e As EventArgs)
            cmbUoms = DirectCast(sender, ComboBox)

            If cmbUoms.SelectedValue IsNot Nothing Then
                Dim result As Long
                ' ITU_UOM_ID gets the selected value only when it parses as a Long, otherwise
                ' Nothing.
                newUoms.ITU_UOM_ID = IIf(Long.TryParse(cmbUoms.SelectedValue.ToString(), result), cmbUoms.SelectedValue, Nothing)
            End If
        End Sub

        ''' <summary>
        ''' Allows only decimal numbers in the control text box
        ''' </summary>
        Private Sub txtUniteMeassure_KeyPress(sender As Object, e As KeyPressEventArgs)
            ' The helper's result becomes Handled, so a True result throws the key away and keeps
            ' the cell numeric.
            e.Handled = Util.ValidateOnlyNumberDecimal(e.KeyChar, CType(sender, TextBox).Text, 12, 6)
        End Sub

        ''' <summary>
        ''' Works out which newUoms field to set from the cell being edited, so the order of the
        ''' numeric grid columns must match the order of the cases.
        ''' </summary>
        Private Sub txtUniteMeassure_TextChanged(sender As Object, e As EventArgs)
            Dim SelectedColumn As Integer

            txtUoms = CType(sender, TextBox)
            ' Empty text is skipped, so clearing a cell leaves the last value in newUoms.
            If Not String.IsNullOrEmpty(txtUoms.Text) Then


                ' An editing TextBox sits on a panel inside the DataGridView, so Parent.Parent
                ' reaches the grid. One is subtracted because the first column holds the unit
                ' combo. For example, editing column 3 gives 2 and sets ITU_WIDTH_VALUE.
                SelectedColumn = DirectCast(txtUoms.Parent.Parent, DataGridView).CurrentCell.ColumnIndex - 1

                Select Case SelectedColumn
                    Case 0
                        ' CType converts the text to Decimal, which can throw for text such as a
                        ' lone separator.
                        newUoms.ITU_EACH_VALUE = CType(txtUoms.Text, Decimal)
                    Case 1
                        newUoms.ITU_LENGTH_VALUE = CType(txtUoms.Text, Decimal)
                    Case 2
                        newUoms.ITU_WIDTH_VALUE = CType(txtUoms.Text, Decimal)
                    Case 3
                        newUoms.ITU_HEIGHT_VALUE = CType(txtUoms.Text, Decimal)
                    Case 4
                        newUoms.ITU_WEIGHT_VALUE = CType(txtUoms.Text, Decimal)
                    Case 5
                        newUoms.ITU_VOLUME_VALUE = CType(txtUoms.Text, Decimal)
                    ' Column 7, the last mapped column, holds units per pallet. Any later column
                    ' matches no case and is ignored.
                    Case 6
                        newUoms.ITU_UNITS_PALLET_VALUE = CType(txtUoms.Text, Decimal)
                End Select
            End If

        End Sub

#End Region


        ''' <summary>
        ''' Fills the list only on its first click, because Items.Count is 0 until then. Names are
        ''' shown and their codes are stored: "-" → "", Activo → "A", Inactivo → "I".
        ''' </summary>
        Private Sub CmbState_Click(sender As Object, e As EventArgs) Handles CmbState.Click
            If CmbState.Items.Count < 1 Then
                Dim States As New Dictionary(Of String, String)
                States.Add("-", "")
                States.Add("Activo", "A")
                States.Add("Inactivo", "I")

                ' ToList turns the dictionary into KeyValuePair items, so DisplayMember "Key" and
                ' ValueMember "Value" bind to the name and the code.
                CmbState.DataSource = States.ToList()
                CmbState.DisplayMember = "Key"
                CmbState.ValueMember = "Value"
            End If
        End Sub

        ''' <summary>
        ''' Classification is loaded the same lazy way, with "-" holding an empty value.
        ''' ValidateFields does not check it, so it may stay blank.
        ''' </summary>
        Private Sub CmbClasification_Click(sender As Object, e As EventArgs) Handles CmbClasification.Click
            If CmbClasification.Items.Count < 1 Then
                Dim Clasifications As New Dictionary(Of String, String)
                Clasifications.Add("-", "")
                Clasifications.Add("A", "A")
                Clasifications.Add("B", "B")
                Clasifications.Add("C", "C")

                CmbClasification.DataSource = Clasifications.ToList()
                CmbClasification.DisplayMember = "Key"
                CmbClasification.ValueMember = "Value"
            End If
        End Sub

        ''' <summary>
        ''' Al hacer clic en el combobox carga la lista desplegable con los datos seleccionados por el usuarios
        ''' </summary>
        Private Sub CmbMaterialType_Click(sender As Object, e As EventArgs) Handles CmbMaterialType.Click
            ' The list is loaded on first click. A "-" entry with ITT_ID 0 goes first, which
            ' ValidateFields counts as no material type chosen.
            If CmbMaterialType.Items.Count < 1 Then
                Dim TypeList As New List(Of VMT_ITEM_TYPES_VO1)
                Dim Type As New VMT_ITEM_TYPES_VO1
                Type.ITT_ID = 0
                Type.ITT_DESCRIPTION = "-"
                TypeList.Add(Type)
                ' Material types are filtered by the current owner's OWN_ID.
                TypeList.AddRange(service.TmtGetListMaterialType(ctx.Owner.OWN_ID))
                CmbMaterialType.DataSource = TypeList
                CmbMaterialType.DisplayMember = "ITT_DESCRIPTION"
                CmbMaterialType.ValueMember = "ITT_ID"
                ' Selecting index 0 leaves the "-" placeholder chosen until the user picks a real
                ' type.
                CmbMaterialType.SelectedIndex = 0
            End If
        End Sub

        ''' <summary>
        ''' Quality states load the same way, with QST_ID 0 as the placeholder that triggers the
        ''' initial-state error.
        ''' </summary>
        Private Sub CmbInitialState_Click(sender As Object, e As EventArgs) Handles CmbInitialState.Click
            If CmbInitialState.Items.Count < 1 Then
                Dim QualityStateList As New List(Of VMT_QUALITY_STATES_VO1)
                Dim qualitystates As New VMT_QUALITY_STATES_VO1
                qualitystates.QST_ID = 0
                qualitystates.QST_NAME = "-"
                QualityStateList.Add(qualitystates)
                QualityStateList.AddRange(service.TmtGetListQualityStates(ctx.Owner.OWN_ID))
                CmbInitialState.DataSource = QualityStateList
                CmbInitialState.DisplayMember = "QST_NAME"
                CmbInitialState.ValueMember = "QST_ID"
                CmbInitialState.SelectedIndex = 0

            End If
        End Sub

        ''' <summary>
        ''' All four unit combos build lists the same way. In create mode they get every unit of the
        ''' owner; otherwise they get the units returned for the current item, Id_Mai.
        ''' </summary>
        Private Sub CmbManageUnity_Click(sender As Object, e As EventArgs) Handles CmbManageUnity.Click
            If CmbManageUnity.Items.Count < 1 Then
                Dim UoMsList As New List(Of VIN_UOMS_VO1)
                Dim UoMs As New VIN_UOMS_VO1
                UoMs.UOM_ID = 0
                UoMs.UOM_DESCRIPTION = "-"
                UoMsList.Add(UoMs)
                If action.Equals(Util.ActionForm.CREATE) Then
                    UoMsList.AddRange(service.TmtGetListUoms(ctx.Owner.OWN_ID))
                Else
                    UoMsList.AddRange(service.TmtGetSpecificListUoms(Id_Mai))
                End If
                CmbManageUnity.DataSource = UoMsList
                CmbManageUnity.DisplayMember = "UOM_DESCRIPTION"
                CmbManageUnity.ValueMember = "UOM_ID"
                CmbManageUnity.SelectedIndex = 0

            End If
        End Sub

        ''' <summary>
        ''' A package unit is optional. Leaving "-" (0) selected means TxtPacking is not required.
        ''' </summary>
        Private Sub CmbPackageUnity_Click(sender As Object, e As EventArgs) Handles CmbPackageUnity.Click
            If CmbPackageUnity.Items.Count < 1 Then
                Dim UoMsList As New List(Of VIN_UOMS_VO1)
                Dim UoMs As New VIN_UOMS_VO1
                UoMs.UOM_ID = 0
                UoMs.UOM_DESCRIPTION = "-"
                UoMsList.Add(UoMs)
                If action.Equals(Util.ActionForm.CREATE) Then
                    UoMsList.AddRange(service.TmtGetListUoms(ctx.Owner.OWN_ID))
                Else
                    UoMsList.AddRange(service.TmtGetSpecificListUoms(Id_Mai))
                End If
                CmbPackageUnity.DataSource = UoMsList
                CmbPackageUnity.DisplayMember = "UOM_DESCRIPTION"
                CmbPackageUnity.ValueMember = "UOM_ID"
                CmbPackageUnity.SelectedIndex = 0

            End If
        End Sub

        ''' <summary>
        ''' Filled like the managing-unit list. Leaving 0 selected fails validation.
        ''' </summary>
        Private Sub CmbInUnity_Click(sender As Object, e As EventArgs) Handles CmbInUnity.Click
            If CmbInUnity.Items.Count < 1 Then
                Dim UoMsList As New List(Of VIN_UOMS_VO1)
                Dim UoMs As New VIN_UOMS_VO1
                UoMs.UOM_ID = 0
                UoMs.UOM_DESCRIPTION = "-"
                UoMsList.Add(UoMs)
                If action.Equals(Util.ActionForm.CREATE) Then
                    UoMsList.AddRange(service.TmtGetListUoms(ctx.Owner.OWN_ID))
                Else
                    UoMsList.AddRange(service.TmtGetSpecificListUoms(Id_Mai))
                End If
                CmbInUnity.DataSource = UoMsList
                CmbInUnity.DisplayMember = "UOM_DESCRIPTION"
                CmbInUnity.ValueMember = "UOM_ID"
                CmbInUnity.SelectedIndex = 0

            End If
        End Sub

        ''' <summary>
        ''' Filled like the managing-unit list. Leaving 0 selected fails validation.
        ''' </summary>
        Private Sub CmbOutUnity_Click(sender As Object, e As EventArgs) Handles CmbOutUnity.Click
            If CmbOutUnity.Items.Count < 1 Then
                Dim UoMsList As New List(Of VIN_UOMS_VO1)
                Dim UoMs As New VIN_UOMS_VO1
                UoMs.UOM_ID = 0
                UoMs.UOM_DESCRIPTION = "-"
                UoMsList.Add(UoMs)
                If action.Equals(Util.ActionForm.CREATE) Then
                    UoMsList.AddRange(service.TmtGetListUoms(ctx.Owner.OWN_ID))
                Else
                    UoMsList.AddRange(service.TmtGetSpecificListUoms(Id_Mai))
                End If
                CmbOutUnity.DataSource = UoMsList
                CmbOutUnity.DisplayMember = "UOM_DESCRIPTION"
                CmbOutUnity.ValueMember = "UOM_ID"
                CmbOutUnity.SelectedIndex = 0

            End If
        End Sub

        Private Sub TxtPrice_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPrice.KeyPress
            ' Uses the same numeric key filter as the unit value cells, so the price box only
            ' accepts what ValidateOnlyNumberDecimal allows.
            e.Handled = Util.ValidateOnlyNumberDecimal(e.KeyChar, CType(sender, TextBox).Text, 12, 6)
        End Sub

    ''' <summary>
    ''' While changeTab is True, every tab switch is cancelled.
    ''' </summary>
    Private Sub TabControl1_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles TabControl1.Selecting
        e.Cancel = changeTab
        ' The flag and the loading marker are still set when the switch is cancelled, because the
        ' Select Case runs either way.
        Select Case e.TabPage.Name
            Case "tpUnidadMedida"
                ' Records that this tab was requested and marks its grid as loading before it is
                ' shown. Each tab below follows the same pattern with its own flag and grid.
                boolSeleccionarUnidadMedida = True
                CCLDatagridControlUnidadMedida.CCLDataGridView.Cargando = True

            Case "tpCaracteristicas"
                boolSeleccionarCaracteristicas = True
                CCLDatagridControlCaracteristicas.CCLDataGridView.Cargando = True

            Case "tpMaximosMinimos"
                boolSeleccionarMaximosMinimos = True
                CCLDatagridControlMaximosMinimos.CCLDataGridView.Cargando = True

            Case "tpItemInboundWorks"
                boolSeleccionarItemInboundWorks = True
                CclDatagridControlItemInboundWorks.CCLDataGridView.Cargando = True

            Case "tpInventario"
                boolSeleccionarInventario = True
                CCLDatagridControlInventario.CCLDataGridView.Cargando = True

            Case "tpMovimiento"
                boolSeleccionarMovimiento = True
                CCLDatagridControlMovimiento.CCLDataGridView.Cargando = True

            Case "tpAuditoria"
                boolSeleccionarAuditoria = True
                CCLDatagridControlAuditoria.CCLDataGridView.Cargando = True

            Case "tpConfiguracionInventario"
                boolSeleccionarConfiguracionInventario = True
                ' The configuration tab's grid is the one LoadConfiguracionInventario fills from
                ' ITEM_CYCLE_COUNTING.
                CCLDatagridControlConfiguracionInventario.CCLDataGridView.Cargando = True

            Case "tpComponentes"
                ' Tab names that match no case change nothing beyond the cancel decision.
                boolSeleccionarComponentes = True
                CCLDatagridControlComponentes.CCLDataGridView.Cargando = True

        End Select
    End Sub

End Class
