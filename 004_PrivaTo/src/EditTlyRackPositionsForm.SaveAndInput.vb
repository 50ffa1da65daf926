' Gathers a bulk edit for the rack positions listed in ListIDs and dtSelect, where each checkbox
' switches one field into the update. ValidateData turns the checked options into parameters and a
' list of field labels, then asks the user to confirm the number of selected rows. Save sends
' everything in one ServiceMaintenance.TlyRackPositionsUpdate call and maps the returned code to a
' localized message; only "OK" closes the form with DialogResult.OK. The remaining handlers keep
' the area combos, unit labels and owner/item buttons in step with the user's choices. They also
' maintain oOwner and oItem, which ValidateData later reads, and most of them only react once
' FlatLoad is set.
Imports FensaLia
Imports PrivaTo.EntityVO
Imports TorreVo.BRIVIVIAUtilidades

Partial Public Class EditTlyRackPositionsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the service parameters only from options whose checkbox is ticked, and adds one "-
    ''' label" line to Campos for each of them so the confirmation box lists what will change.
    ''' </summary>
    Private Sub ValidateData()
        Try
            Dim Listvalues As Boolean = True
            Dim Message As String = ""
            Dim Campos As String = ""
            Dim Sp_Char As String = ","

            Dim P_Multireference As String = Nothing
            Dim P_State As String = Nothing
            ' A Decimal set to Nothing holds 0, so every numeric field left unchecked reaches the
            ' service as 0, while unchecked string fields stay Nothing.
            Dim P_InputArea As Decimal = Nothing
            Dim P_SupplyArea As Decimal = Nothing
            Dim P_PickingArea As Decimal = Nothing
            Dim P_Type As String = Nothing
            Dim P_TypeRackPosition As Decimal = Nothing
            Dim P_Owner As String = Nothing
            Dim P_OwnerId As Decimal = Nothing
            Dim P_Item As String = Nothing
            Dim P_ItemId As Decimal = Nothing
            Dim P_LpnChg As String = Nothing
            Dim P_LpnQty As String = Nothing
            Dim P_PiaChg As String = Nothing
            Dim P_Pia As String = Nothing
            Dim P_UomId As Decimal = Nothing
            Dim P_Height As Decimal = Nothing
            Dim P_Width As Decimal = Nothing
            Dim P_Depth As Decimal = Nothing
            Me.Cursor = Cursors.WaitCursor

            ' The resource set supplies every label and message text and is disposed when the
            ' Using block ends, including when a parse or service error escapes to the Catch.
            Using resourcesui As New System.Resources.ResXResourceSet(My.Resources.langFile)
                If ChkMultireference.Checked Then
                    P_Multireference = IIf(RbtYes.Checked, "Y", "N")
                    Campos &= "- " & resourcesui.GetString("TlyRackPositionsMultireferenceLbl") & vbLf
                End If

                If (ChkState.Checked) Then
                    P_State = CmbState.SelectedValue
                    Campos &= "- " & resourcesui.GetString("TlyRackPositionsStateLbl") & vbLf
                End If

                If (ChkRackTypes.Checked) Then
                    ' ChkRackTypes feeds P_TypeRackPosition from CmbRackTypes, while
                    ' ChkTypeRackPosition below feeds P_Type from CmbRackPositionTypes; the two
                    ' names are crossed relative to their checkboxes.
                    P_TypeRackPosition = CmbRackTypes.SelectedValue
                    Campos &= "- " & resourcesui.GetString("TlyRackPositionsTypeRackPositionsLbl") & vbLf
                End If

                If (ChkTypeRackPosition.Checked) Then
                    P_Type = CmbRackPositionTypes.SelectedValue
                    Campos &= "- " & resourcesui.GetString("TlyRackTypesNameLbl") & vbLf

                    ' Type "A" sends only the input area and any other type sends the supply and
                    ' picking areas, so for type "P" P_InputArea stays 0 and for "A" both of the
                    ' other area ids stay 0.
                    If CmbRackPositionTypes.SelectedValue = "A" Then
                        P_InputArea = CmbAreaInput.SelectedValue
                    Else
                        P_SupplyArea = CmbAreaSupply.SelectedValue
                        P_PickingArea = CmbAreaPicking.SelectedValue
                    End If
                End If

                If (ChkOwner.Checked) Then
                    ' The owner flag becomes "Y" even when no owner has been picked, in which case
                    ' the id passed stays 0.
                    P_Owner = "Y"
                    If Not oOwner Is Nothing Then P_OwnerId = oOwner.OWN_ID
                    Campos &= "- " & resourcesui.GetString("TmtOwnersNameLbl") & vbLf
                End If

                If (ChkItem.Checked) Then
                    P_Item = "Y"
                    If Not oItem Is Nothing Then P_ItemId = oItem.MAI_ID
                    Campos &= "- " & resourcesui.GetString("TmtItemsNameLbl") & vbLf
                End If

                ' The LPN flag defaults to "N" and becomes "Y" only when ticked; a blank quantity
                ' box still sends "Y" with P_LpnQty left as Nothing.
                P_LpnChg = "N"
                If (ChkQtyLpns.Checked) Then
                    P_LpnChg = "Y"
                    If Not TxtAllowedLpns.Text = "" Then P_LpnQty = TxtAllowedLpns.Text
                    Campos &= "- " & resourcesui.GetString("TlyRackPositionsAllowedLpnsLbl") & vbLf
                End If

                P_PiaChg = "N"
                If (ChkPIA.Checked) Then
                    P_PiaChg = "Y"
                    ' The PIA radio buttons only count for type "A", read from the combo even when
                    ' ChkTypeRackPosition is unticked; for any other type, ticking PIA sends "N".
                    If CmbRackPositionTypes.SelectedValue = "A" Then
                        P_Pia = IIf(RbtPiaYes.Checked, "Y", "N")
                    Else
                        P_Pia = "N"
                    End If
                    Campos &= "- " & resourcesui.GetString("TlyRackPositionsPiaLbl") & vbLf
                End If

                If ChkUoms.Checked Then
                    P_UomId = CmbUoms.SelectedValue
                    Campos &= "- " & resourcesui.GetString("TinUomsNameLbl") & vbLf
                End If

                If ChkHeightSize.Checked Then
                    ' A ticked dimension with a blank box is skipped entirely, so it is neither
                    ' sent nor listed in Campos; Decimal.Parse uses the current culture, and text
                    ' it rejects throws to the Catch below.
                    If Not TxtHeight.Text.Trim = "" Then
                        P_Height = Decimal.Parse(TxtHeight.Text)
                        Campos &= "- " & resourcesui.GetString("TlyRackPositionsHeightLbl") & vbLf
                    End If
                End If

                If ChkWithSize.Checked Then
                    If Not TxtWidth.Text.Trim = "" Then
                        P_Width = Decimal.Parse(TxtWidth.Text)
                        Campos &= "- " & resourcesui.GetString("TlyRackPositionsWidthLbl") & vbLf
                    End If
                End If

                If ChkDepthSize.Checked Then
                    If Not TxtDepth.Text.Trim = "" Then
                        P_Depth = Decimal.Parse(TxtDepth.Text)
                        Campos &= "- " & resourcesui.GetString("TlyRackPositionsDepthLbl") & vbLf
                    End If
                End If

                If Not Listvalues Then
                    MessageBox.Show(Message, resourcesui.GetString("TlyRackPositionsMsgBoxNotValidAlert"),
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Else
                    ' The confirmation text puts the row count of dtSelect between two resource
                    ' strings (for example 3 selected rows gives "...3..."), followed by the
                    ' heading and the Campos lines.
                    Message = resourcesui.GetString("TlyRackPositionsMsgBoxConfirm3Alert") & dtSelect.Rows.Count & resourcesui.GetString("TlyRackPositionsMsgBoxConfirm2Alert") &
                        vbLf & resourcesui.GetString("TlyRackPositionsFieldsAlert") & vbLf & Campos
                    If MessageBox.Show(Message, resourcesui.GetString("TlyRackPositionsMsgBoxConfirmAlert"),
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                    MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                        ' ListIDs is form state rather than a local, and it is passed together
                        ' with the comma held in Sp_Char.
                        If Save(ListIDs, Sp_Char, P_Multireference, P_State, P_Type, P_TypeRackPosition, P_InputArea,
                              P_SupplyArea, P_PickingArea, P_Owner, P_OwnerId, P_Item, P_ItemId, P_LpnChg, P_LpnQty, P_UomId,
                              P_Height, P_Width, P_Depth, P_PiaChg, P_Pia) Then
                            ' DialogResult is set before Close so the caller of this dialog sees
                            ' OK only when Save succeeded; a declined confirmation or a failed
                            ' save leaves the form open.
                            DialogResult = DialogResult.OK
                            Me.Close()
                        End If
                    End If
                End If
            End Using

        Catch ex As Exception
            ' Reports parse failures and anything rethrown by Save; the Finally block restores the
            ' cursor in every case.
            ShowError(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Calls the service once for all selected positions and returns True only when it answers
    ''' "OK". BtnSave stays disabled for the whole call so a second click cannot start another
    ''' update.
    ''' </summary>
    Private Function Save(ByVal ListIDs As String, ByVal SP_Char As String, ByVal SP_Multireference As String, ByVal SP_State As String, ByVal SP_Type As String, ByVal SP_TypeRackPosition As Decimal, ByVal SP_InputAreaId As Decimal, ByVal SP_SupplyAreaId As Decimal, ByVal SP_PrickingAreaId As Decimal, ByVal SP_OwnerChg As String, ByVal SP_OwnerId As Decimal, ByVal SP_ItemChg As String, ByVal SP_ItemId As Decimal, ByVal SP_QtyLpnsChg As String, ByVal SP_QtyLpns As String, ByVal SP_UomId As Decimal, ByVal SP_HeightSize As Decimal, ByVal SP_WidthSize As Decimal, ByVal SP_DepthSize As Decimal, ByVal SP_PiaChg As String, ByVal SP_Pia As String) As Boolean
        Try
            BtnSave.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            Dim Message As String = ""
            Dim isOk As Boolean = False

            ' The logged-in user name from ctx is sent as the last argument of the update.
            Dim result As String = ServiceMaintenance.TlyRackPositionsUpdate(ListIDs, SP_Char, SP_Multireference, SP_State, SP_Type, SP_TypeRackPosition, SP_InputAreaId, SP_SupplyAreaId, SP_PrickingAreaId, SP_OwnerChg, SP_OwnerId, SP_ItemChg, SP_ItemId, SP_QtyLpnsChg, SP_QtyLpns, SP_UomId, SP_HeightSize, SP_WidthSize, SP_DepthSize, SP_PiaChg, SP_Pia, ctx.UserName)

            Using resourcesui As New System.Resources.ResXResourceSet(My.Resources.langFile)
                ' Codes "1", "1A", "2", "3" and "4" each pick a specific alert and leave isOk
                ' False; a code not listed here shows the box with an empty message and also
                ' returns False.
                Select Case result
                    Case "1"
                        Message = resourcesui.GetString("TlyRackPositionsMultireferenceChangeAlert")
                    Case "1A"
                        Message = resourcesui.GetString("TlyRackPositionsMultireferenceChange2Alert")
                    Case "2"
                        Message = resourcesui.GetString("TlyRackPositionsStateChangeAlert")
                    Case "3"
                        Message = resourcesui.GetString("TlyRackPositionsOwnerChangeAlert")
                    Case "4"
                        Message = resourcesui.GetString("TlyRackPositionsItemChangeAlert")
                    Case "OK"
                        Message = resourcesui.GetString("TlyRackPositionsEditedAlert")
                        isOk = True
                End Select

                MessageBox.Show(Message, resourcesui.GetString("TlyRackPositionsMsgBoxConfirmAlert"),
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End Using

            Return isOk
        Catch ex As Exception
            ' Rethrows to ValidateData, which shows the error, after the Finally block has
            ' restored the cursor and re-enabled BtnSave.
            Throw
        Finally
            Me.Cursor = Cursors.Default
            BtnSave.Enabled = True
        End Try
    End Function

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' Field-level checks in ValidateForm must pass before any values are collected or the
        ' confirmation is shown.
        If ValidateForm() Then ValidateData()
    End Sub

    Private Sub EditTlyRackPositionsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            StartWorker1()
            LoadValuesForm()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub CmbUoms_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbUoms.SelectedIndexChanged
        ' The unit description is shown next to each dimension only after loading is finished
        ' (FlatLoad) and a unit is selected; otherwise all four unit labels are blanked.
        If Not CmbUoms.SelectedValue Is Nothing AndAlso FlatLoad Then
            ' The selected item is a TIN_UOMS_VL, and its single description is copied to the
            ' height, width, depth and total labels.
            Dim oUom As TIN_UOMS_VL = CmbUoms.SelectedItem
            LblUomHeight.Text = oUom.UOM_DESCRIPTION
            LblUomWidth.Text = oUom.UOM_DESCRIPTION
            LblUomDepth.Text = oUom.UOM_DESCRIPTION
            LblUomTotalDimensions.Text = oUom.UOM_DESCRIPTION
        Else
            LblUomHeight.Text = ""
            LblUomWidth.Text = ""
            LblUomDepth.Text = ""
            LblUomTotalDimensions.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Hides all three area groups first, then shows the input area for "A" or the picking and
    ''' supply areas for "P". Any other value, including "", leaves them all hidden. Each group that
    ''' is shown has its combo reloaded from the service.
    ''' </summary>
    Private Sub ViewTypeRackPositionOption(ByVal ValueOption As String)
        LblAreaInput.Visible = False
        CmbAreaInput.Visible = False
        BtnInputArea.Visible = False

        LblAreaPicking.Visible = False
        CmbAreaPicking.Visible = False
        BtnPickingArea.Visible = False

        LblAreaSupply.Visible = False
        CmbAreaSupply.Visible = False
        BtnSupplyArea.Visible = False

        Select Case ValueOption
            Case "A"
                LblAreaInput.Visible = True
                CmbAreaInput.Visible = True
                BtnInputArea.Visible = True

                ChkAreaInput.Visible = True


                GetCmbInputArea()
            Case "P"
                LblAreaPicking.Visible = True
                CmbAreaPicking.Visible = True
                ChkAreaPicking.Visible = True
                BtnPickingArea.Visible = True
                GetCmbPickingArea()
                LblAreaSupply.Visible = True
                CmbAreaSupply.Visible = True
                ChkAreaSupply.Visible = True
                ' Places the supply checkbox at (1,4) inside its container when the picking and
                ' supply groups are both shown.
                ChkAreaSupply.Location = New Point(1, 4)
                BtnSupplyArea.Visible = True
                GetCmbSupplyArea()
        End Select
    End Sub
    ''' <summary>
    ''' Fills the input-area combo from the service filtered by StateMaintenance.I and selects the
    ''' first entry; setting SelectedIndex to 0 on an empty list throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub GetCmbInputArea()
        CmbAreaInput.DataSource = ServiceMaintenance.TlyInputAreasGetCList(Util.StateMaintenance.I.ToString()).ToArray()
        CmbAreaInput.DisplayMember = "INA_NAME"
        CmbAreaInput.ValueMember = "INA_ID"
        CmbAreaInput.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Same pattern as the input areas, keyed by PKA_ID and showing PKA_NAME.
    ''' </summary>
    Private Sub GetCmbPickingArea()
        CmbAreaPicking.DataSource = ServiceMaintenance.TlyPickingAreasGetCList(Util.StateMaintenance.I.ToString()).ToArray()
        CmbAreaPicking.DisplayMember = "PKA_NAME"
        CmbAreaPicking.ValueMember = "PKA_ID"
        CmbAreaPicking.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Same pattern again for supply areas, keyed by RPA_ID and showing RPA_NAME.
    ''' </summary>
    Private Sub GetCmbSupplyArea()
        CmbAreaSupply.DataSource = ServiceMaintenance.TlySupplyAreasGetCList(Util.StateMaintenance.I.ToString()).ToArray()
        CmbAreaSupply.DisplayMember = "RPA_NAME"
        CmbAreaSupply.ValueMember = "RPA_ID"
        CmbAreaSupply.SelectedIndex = 0
    End Sub

    Private Sub CmbRackPositionTypes_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbRackPositionTypes.SelectedValueChanged
        ' Until FlatLoad is set, or when nothing is selected, every area group is hidden rather
        ' than reloaded.
        If Not CmbRackPositionTypes.SelectedValue Is Nothing AndAlso FlatLoad Then
            ViewTypeRackPositionOption(CmbRackPositionTypes.SelectedValue)
        Else
            ViewTypeRackPositionOption("")
        End If
    End Sub

    ''' <summary>
    ''' Any key released in the height, width or depth box recalculates the total dimension.
    ''' </summary>
    Private Sub TxtHeight_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtHeight.KeyUp, TxtWidth.KeyUp, TxtDepth.KeyUp
        TotalDimension()
    End Sub

    Private Sub TxtHeight_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtHeight.KeyPress, TxtWidth.KeyPress, TxtDepth.KeyPress, TxtAllowedLpns.KeyPress
        ' Util.TxtOnlyNumber decides whether to suppress the key, with "," passed as the extra
        ' allowed character; the allowed-LPN box shares this filter, so it accepts a comma too.
        e.Handled = Util.TxtOnlyNumber(e.KeyChar, ",")
    End Sub

    Private Sub BtnDetail_Click(sender As Object, e As EventArgs) Handles BtnDetail.Click
        ' Opens a modal detail view built from the same context and selected rows.
        Dim frmD As DetailEditTlyRackPositionsForm = New DetailEditTlyRackPositionsForm(ctx, dtSelect)
        frmD.ShowDialog()
    End Sub

    ''' <summary>
    ''' Hides the four owner/item buttons and then shows the set that fits the new state. Owner
    ''' shows remove-owner and choose-item, OwnerSupr shows only choose-owner, and Item shows both
    ''' remove buttons. An item can therefore only be chosen once an owner is set, and the moved
    ''' buttons take the slot at (3,2).
    ''' </summary>
    Private Sub ShowCharBtns(ActionShow As Long)
        Try
            BtnOwners.Visible = False
            BtnOwnersSupr.Visible = False
            BtnItems.Visible = False
            BtnItemsSupr.Visible = False

            Select Case ActionShow
                Case Util.TlyRackPositionActions.Owner
                    BtnOwnersSupr.Visible = True
                    BtnOwnersSupr.Location = New System.Drawing.Point(3, 2)
                    BtnItems.Visible = True
                Case Util.TlyRackPositionActions.OwnerSupr
                    BtnOwners.Visible = True
                Case Util.TlyRackPositionActions.Item
                    BtnOwnersSupr.Visible = True
                    BtnOwnersSupr.Location = New System.Drawing.Point(3, 2)
                    BtnItemsSupr.Visible = True
                    BtnItemsSupr.Location = New System.Drawing.Point(3, 2)
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub BtnOwners_Click(sender As Object, e As EventArgs) Handles BtnOwners.Click
        Try
            Dim frm As FindTmtOwnerForm = New FindTmtOwnerForm(ctx)
            ' The search form's ShowDialog returns the chosen owner; it counts only when that
            ' value is not Nothing and the form's DialogResult is OK, otherwise the buttons go
            ' back to the no-owner state.
            oOwner = frm.ShowDialog()
            If Not oOwner Is Nothing AndAlso frm.DialogResult = Windows.Forms.DialogResult.OK Then
                LblOwnerValue.Text = oOwner.OWN_NAME
                ShowCharBtns(Util.TlyRackPositionActions.Owner)
            Else
                ShowCharBtns(Util.TlyRackPositionActions.OwnerSupr)
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub BtnItems_Click(sender As Object, e As EventArgs) Handles BtnItems.Click
        Try
            ' Multireference "Yes" and a chosen item exclude each other: here the item search is
            ' refused, and RbtYes_Click refuses "Yes" while an item is set.
            If RbtYes.Checked Then
                Using resourcesui As New System.Resources.ResXResourceSet(My.Resources.langFile)
                    MessageBox.Show(resourcesui.GetString("TlyRackPositionsMultireferenceNotValid"), resourcesui.GetString("TlyRackPositionsMsgBoxNotValidAlert"),
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End Using
            Else

                ' The item search is given the current oOwner.
                Dim frm As FindTmtItemsForm = New FindTmtItemsForm(ctx, oOwner)
                oItem = CType(frm.ShowDialog(), SWInventory.VMT_ITEMS_VO1)
                If Not oItem Is Nothing AndAlso frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    LblItemValue.Text = oItem.MAI_SKU & "-" & oItem.MAI_DESCRIPTION
                    ShowCharBtns(Util.TlyRackPositionActions.Item)
                Else
                    ' A cancelled item search leaves the owner chosen and shows the choose-item
                    ' button again.
                    ShowCharBtns(Util.TlyRackPositionActions.Owner)
                End If
            End If

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub BtnOwnersSupr_Click(sender As Object, e As EventArgs) Handles BtnOwnersSupr.Click
        ' Removing the owner also clears the item, because an item can only be chosen under an
        ' owner.
        oOwner = Nothing
        oItem = Nothing
        LblOwnerValue.Text = ""
        LblItemValue.Text = ""
        ShowCharBtns(Util.TlyRackPositionActions.OwnerSupr)
    End Sub

    Private Sub BtnItemsSupr_Click(sender As Object, e As EventArgs) Handles BtnItemsSupr.Click
        oItem = Nothing
        LblItemValue.Text = ""
        ShowCharBtns(Util.TlyRackPositionActions.Owner)
    End Sub

    Private Sub CmbRackPositionTypes_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbRackPositionTypes.KeyUp
        ' Typing text that matches no entry leaves SelectedValue as Nothing, so the area groups
        ' are hidden.
        If CmbRackPositionTypes.SelectedValue Is Nothing Then
            ViewTypeRackPositionOption("")
        End If
    End Sub

    Private Sub RbtYes_Click(sender As Object, e As EventArgs) Handles RbtYes.Click
        If Not oItem Is Nothing Then
            Using resourcesui As New System.Resources.ResXResourceSet(My.Resources.langFile)
                MessageBox.Show(resourcesui.GetString("TlyRackPositionsItemNotValid"), resourcesui.GetString("TlyRackPositionsMsgBoxNotValidAlert"),
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                ' Forces the radio buttons back to "No" after warning that an item is already
                ' chosen.
                RbtNo.Checked = True
            End Using
        End If
    End Sub

    Private Sub BtnInputArea_Click(sender As Object, e As EventArgs) Handles BtnInputArea.Click
        Try
            Dim frmInputAreas = New FindTlyInputAreasForm(ctx)
            ' After the area maintenance dialog the combo is reloaded so new areas appear, which
            ' resets the selection to the first entry.
            If frmInputAreas.ShowDialog() Then
                GetCmbInputArea()
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try

    End Sub

    Private Sub BtnSupplyArea_Click(sender As Object, e As EventArgs) Handles BtnSupplyArea.Click
        Try
            Dim frmSupplyAreas = New FindTlySupplyAreasForm(ctx)
            ' Same reload pattern for supply areas.
            If frmSupplyAreas.ShowDialog() Then
                GetCmbSupplyArea()
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub BtnPickingArea_Click(sender As Object, e As EventArgs) Handles BtnPickingArea.Click
        Try
            Dim frmPickingAreas = New FindTlyPickingAreasForm(ctx)
            ' Same reload pattern for picking areas.
            If frmPickingAreas.ShowDialog() Then
                GetCmbPickingArea()
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub
End Class
