Imports FensaLia

''' <summary>
''' The rest of the bulk creation of rack positions: the running totals of the ranges, the lists
''' that follow the section, position type and unit, the owner and item buttons, and the save
''' through PK_MAINTENANCE.PK_CREATE_TLY_RACKPOSITIONS.
''' </summary>
Partial Public Class CreateTlyRackPositionsForm_Mod

    ''' <summary>
    ''' Releasing a key in the pair/odd combo also recalculates. TotalColumn resets its label to 0
    ''' when either column field is empty.
    ''' </summary>
    Private Sub TxtColumn_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtColumnBegin.KeyUp, TxtColumnEnd.KeyUp, CmbPairOdd.KeyUp
        TotalColumn()
    End Sub

    Private Sub CmbPairOdd_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbPairOdd.SelectedValueChanged
        ' FlatLoad is False while RunWorkerCompleted binds the combos. The selection changes
        ' raised by binding therefore skip the count, and later user changes recalculate it.
        If FlatLoad Then TotalColumn()
    End Sub

    ''' <summary>
    ''' Heights counted from begin to end, every TxtRange-th (1 when empty); depths from begin to end.
    ''' </summary>
    Private Sub TxtHeightDepth_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtHeightBegin.KeyUp, TxtHeightEnd.KeyUp, TxtDepthBegin.KeyUp, TxtDepthEnd.KeyUp, TxtRange.KeyUp
        ' An empty range counts as 1, and zero or negative values are raised to 1, so the integer
        ' division below never divides by zero. Long.Parse throws on text that is not a whole
        ' number.
        Dim Range As Long = If(TxtRange.Text.Trim = "", 1, Math.Max(Long.Parse(TxtRange.Text), 1))
        If TxtHeightBegin.Text.Trim = "" OrElse TxtHeightEnd.Text.Trim = "" Then
            LblTotalHeightValue.Text = "0"
        Else
            ' Integer division keeps every Range-th height. From 1 to 10 with range 3, (9 \ 3) + 1
            ' = 4 gives heights 1, 4, 7, 10. A reversed range such as 5 to 1 gives (-4 \ 1) + 1 =
            ' -3, which is clamped to 0.
            LblTotalHeightValue.Text = Math.Max((Long.Parse(TxtHeightEnd.Text) - Long.Parse(TxtHeightBegin.Text)) \ Range + 1, 0)
        End If
        If TxtDepthBegin.Text.Trim = "" OrElse TxtDepthEnd.Text.Trim = "" Then
            LblTotalDepthValue.Text = "0"
        Else
            ' Depths are counted inclusively: 2 to 4 gives 3. A reversed range is clamped to 0.
            LblTotalDepthValue.Text = Math.Max(Long.Parse(TxtDepthEnd.Text) - Long.Parse(TxtDepthBegin.Text) + 1, 0)
        End If
        TotalRackPositions()
    End Sub

    ''' <summary>
    ''' Columns × heights × depths.
    ''' </summary>
    Private Sub TotalRackPositions()
        ' All three labels are parsed, so they must always hold whole numbers; each starts at "0".
        ' For example, 5 columns × 4 heights × 3 depths gives 60.
        LblTotalRackPositionsValue.Text = Long.Parse(LblTotalColumnValue.Text) * Long.Parse(LblTotalHeightValue.Text) * Long.Parse(LblTotalDepthValue.Text)
    End Sub

    Private Sub TxtHeight_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtHeight.KeyUp, TxtWidth.KeyUp, TxtDepth.KeyUp
        TotalDimension()
    End Sub

    ''' <summary>
    ''' The volume, shown when the three sizes are given, in the width's unit.
    ''' </summary>
    Private Sub TotalDimension()
        ' The unit, the marker and the volume are reset first, so they stay hidden or zero unless
        ' all three sizes are filled.
        Lbl3.Visible = False
        LblUomTotalDimensions.Text = ""
        LblUomTotalDimensions.Visible = False
        If TxtHeight.Text.Trim = "" OrElse TxtWidth.Text.Trim = "" OrElse TxtDepth.Text.Trim = "" Then
            LblTotalDimensionsValue.Text = "0"
        Else
            Lbl3.Visible = True
            LblUomTotalDimensions.Visible = True
            ' Decimal.Parse follows the current culture. The key filter also lets "," through for
            ' these fields. In a culture whose decimal separator is ",", 2 × 1,5 × 3 gives 9.
            LblTotalDimensionsValue.Text = Decimal.Parse(TxtHeight.Text) * Decimal.Parse(TxtWidth.Text) * Decimal.Parse(TxtDepth.Text)
            ' The unit is copied from the width label, which CmbUoms_SelectedValueChanged fills
            ' with the same description as the height and depth labels.
            LblUomTotalDimensions.Text = LblUomWidth.Text
        End If
    End Sub

    Private Sub CmbUoms_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbUoms.SelectedValueChanged
        ' During loading, or with no selection, all four unit labels are cleared.
        If CmbUoms.SelectedValue IsNot Nothing AndAlso FlatLoad Then
            ' SelectedItem is cast to TIN_UOMS_VL, the element type the combo holds.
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

    Private Sub CmbUoms_KeyUp(sender As Object, e As KeyEventArgs) Handles CmbUoms.KeyUp
        ' The change handler is called directly when no value is selected, so the unit labels are
        ' cleared.
        If CmbUoms.SelectedValue Is Nothing Then CmbUoms_SelectedValueChanged(sender, e)
    End Sub

    Private Sub CmbRackPositionTypes_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbRackPositionTypes.SelectedValueChanged
        ' During loading every area control is hidden, because "" matches neither "A" nor "P".
        If CmbRackPositionTypes.SelectedValue IsNot Nothing AndAlso FlatLoad Then
            ViewTypeRackPositionOption(CmbRackPositionTypes.SelectedValue)
        Else
            ViewTypeRackPositionOption("")
        End If
    End Sub

    ''' <summary>
    ''' "A" shows the input area, "P" the picking and supply areas; anything else none.
    ''' </summary>
    Private Sub ViewTypeRackPositionOption(ByVal ValueOption As String)
        ' Each control's visibility is set to the result of the comparison. Switching from "A" to
        ' "P" therefore hides the input area controls as well as showing the picking and supply
        ' ones.
        LblAreaInput.Visible = ValueOption = "A"
        CmbAreaInput.Visible = ValueOption = "A"
        BtnInputArea.Visible = ValueOption = "A"
        LblAreaPicking.Visible = ValueOption = "P"
        CmbAreaPicking.Visible = ValueOption = "P"
        BtnPickingArea.Visible = ValueOption = "P"
        LblAreaSupply.Visible = ValueOption = "P"
        CmbAreaSupply.Visible = ValueOption = "P"
        BtnSupplyArea.Visible = ValueOption = "P"
        ' Only the lists being shown are reloaded. Any other type loads nothing.
        Select Case ValueOption
            Case "A"
                GetCmbInputArea()
            Case "P"
                GetCmbPickingArea()
                GetCmbSupplyArea()
        End Select
    End Sub

    Private Sub GetCmbInputArea()
        ' SelectedIndex = 0 throws on an empty list. The area search buttons also call this after
        ' their dialog returns True.
        CmbAreaInput.DataSource = ServiceMaintenance.TlyInputAreasGetCList(Util.StateMaintenance.I.ToString()).ToArray()
        CmbAreaInput.DisplayMember = "INA_NAME"
        CmbAreaInput.ValueMember = "INA_ID"
        CmbAreaInput.SelectedIndex = 0
    End Sub

    Private Sub GetCmbPickingArea()
        CmbAreaPicking.DataSource = ServiceMaintenance.TlyPickingAreasGetCList(Util.StateMaintenance.I.ToString()).ToArray()
        CmbAreaPicking.DisplayMember = "PKA_NAME"
        CmbAreaPicking.ValueMember = "PKA_ID"
        CmbAreaPicking.SelectedIndex = 0
    End Sub

    Private Sub GetCmbSupplyArea()
        CmbAreaSupply.DataSource = ServiceMaintenance.TlySupplyAreasGetCList(Util.StateMaintenance.I.ToString()).ToArray()
        CmbAreaSupply.DisplayMember = "RPA_NAME"
        CmbAreaSupply.ValueMember = "RPA_ID"
        CmbAreaSupply.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The lanes of the chosen section.
    ''' </summary>
    Private Sub CmbSection_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbSection.SelectedValueChanged
        ' Selections made while the combos are still being bound, or with no value, are ignored.
        If Not FlatLoad OrElse CmbSection.SelectedValue Is Nothing Then Exit Sub
        CmbLane.DataSource = ServiceMaintenance.TlyLanesGetCList(CLng(CmbSection.SelectedValue), Util.StateMaintenance.I.ToString()).ToArray()
        CmbLane.DisplayMember = "LAN_DESCRIPTION"
        CmbLane.ValueMember = "LAN_ID"
        CmbLane.SelectedIndex = 0
        ' A section value of 0 leaves the lane combo bound but disabled.
        CmbLane.Enabled = CLng(CmbSection.SelectedValue) <> 0
    End Sub

    ''' <summary>
    ''' Owner shows "remove owner" and "choose item"; OwnerSupr only "choose owner"; Item both
    ''' remove buttons.
    ''' </summary>
    Private Sub ShowCharBtns(ActionShow As Long)
        BtnOwners.Visible = ActionShow = Util.TlyRackPositionActions.OwnerSupr
        BtnOwnersSupr.Visible = ActionShow = Util.TlyRackPositionActions.Owner OrElse ActionShow = Util.TlyRackPositionActions.Item
        BtnItems.Visible = ActionShow = Util.TlyRackPositionActions.Owner
        BtnItemsSupr.Visible = ActionShow = Util.TlyRackPositionActions.Item
        ' The remove buttons are moved to the same point whenever they are shown.
        If BtnOwnersSupr.Visible Then BtnOwnersSupr.Location = New System.Drawing.Point(3, 2)
        If BtnItemsSupr.Visible Then BtnItemsSupr.Location = New System.Drawing.Point(3, 2)
    End Sub

    Private Sub BtnOwners_Click(sender As Object, e As EventArgs) Handles BtnOwners.Click
        Try
            Dim frm As New FindTmtOwnerForm(ctx)
            ' The dialog's return value becomes oOwner. The name is shown only when that value is
            ' not Nothing and the result is OK; otherwise only the choose-owner button stays
            ' visible.
            oOwner = frm.ShowDialog()
            If oOwner IsNot Nothing AndAlso frm.DialogResult = DialogResult.OK Then
                LblOwnerValue.Text = oOwner.OWN_NAME
                ShowCharBtns(Util.TlyRackPositionActions.Owner)
            Else
                ShowCharBtns(Util.TlyRackPositionActions.OwnerSupr)
            End If
        Catch ex As Exception
            CCLUtilidades.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the ranges and lists, asks for confirmation and creates the positions.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
            ' Messages are joined with line feeds, so every failing check appears in one box.
            Dim Message As String = ""
            ' A missing lane or a lane value of 0 adds the lane label as a message.
            If CmbLane.SelectedValue Is Nothing OrElse CLng(CmbLane.SelectedValue) = 0 Then Message &= rm.GetString("TlyLanesNameLbl") & vbLf
            For Each t In {TxtColumnBegin, TxtColumnEnd, TxtHeightBegin, TxtHeightEnd, TxtDepthBegin, TxtDepthEnd}
                ' A single range message is added however many of the six fields are empty.
                If t.Text.Trim = "" Then Message &= rm.GetString("TlyRackPositionsRangeAlert") & vbLf : Exit For
            Next
            ' The fields are parsed only when no message exists yet, which guarantees all six are
            ' filled. A reversed range such as columns 9 to 3 adds the range alert. The range step
            ' and pair/odd choice are not checked here.
            If Message = "" AndAlso (Long.Parse(TxtColumnEnd.Text) < Long.Parse(TxtColumnBegin.Text) OrElse Long.Parse(TxtHeightEnd.Text) < Long.Parse(TxtHeightBegin.Text) OrElse Long.Parse(TxtDepthEnd.Text) < Long.Parse(TxtDepthBegin.Text)) Then
                Message &= rm.GetString("TlyRackPositionsRangeAlert") & vbLf
            End If
            ' CStr of Nothing gives "", so an unselected state or position type is caught as well.
            If CStr(CmbState.SelectedValue) = "" Then Message &= rm.GetString("TlyRackPositionsStateLbl") & vbLf
            If CStr(CmbRackPositionTypes.SelectedValue) = "" Then Message &= rm.GetString("TlyRackPositionsTypeRackPositionsLbl") & vbLf
            If Message <> "" Then
                MessageBox.Show(Message, rm.GetString("TlyRackPositionsMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If
            ' The confirmation shows the current total label. Any answer other than Yes returns
            ' without saving.
            If MessageBox.Show(rm.GetString("TlyRackPositionsMsgBoxConfirm1Alert") & " " & LblTotalRackPositionsValue.Text, rm.GetString("TlyRackPositionsMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
            Try
                ' The type decides which area IDs are sent: the input area for "A", the supply and
                ' picking areas for "P", and 0 in every other case.
                Dim Type As String = CStr(CmbRackPositionTypes.SelectedValue)
                ' Ranges are sent as Decimal, and an empty range step is sent as 1. A missing rack
                ' type, area, owner, item, LPN count or unit is sent as 0, and empty sizes as 0.
                ' The radio buttons become "Y" or "N".
                Dim Result = ServiceMaintenance.TlyRackPositionsCreate(
                    Decimal.Parse(TxtColumnBegin.Text), Decimal.Parse(TxtColumnEnd.Text), Decimal.Parse(TxtHeightBegin.Text), Decimal.Parse(TxtHeightEnd.Text),
                    Decimal.Parse(TxtDepthBegin.Text), Decimal.Parse(TxtDepthEnd.Text), If(TxtRange.Text.Trim = "", 1D, Decimal.Parse(TxtRange.Text)),
                    CStr(CmbPairOdd.SelectedValue), ctx.Depot.DPT_ID, CLng(CmbLane.SelectedValue), If(RbtYes.Checked, "Y", "N"),
                    CStr(CmbState.SelectedValue), Type, CLng(If(CmbRackTypes.SelectedValue, 0)),
                    If(Type = "A", CLng(If(CmbAreaInput.SelectedValue, 0)), 0), If(Type = "P", CLng(If(CmbAreaSupply.SelectedValue, 0)), 0), If(Type = "P", CLng(If(CmbAreaPicking.SelectedValue, 0)), 0),
                    If(oOwner Is Nothing, 0, oOwner.OWN_ID), If(oItem Is Nothing, 0, oItem.MAI_ID),
                    If(TxtAllowedLpns.Text.Trim = "", 0, Long.Parse(TxtAllowedLpns.Text)), CLng(If(CmbUoms.SelectedValue, 0)),
                    If(TxtHeight.Text.Trim = "", 0D, Decimal.Parse(TxtHeight.Text)), If(TxtWidth.Text.Trim = "", 0D, Decimal.Parse(TxtWidth.Text)), If(TxtDepth.Text.Trim = "", 0D, Decimal.Parse(TxtDepth.Text)),
                    If(RbtPiaYes.Checked, "Y", "N"), ctx.UserName)
                ' Only the exact string "OK" counts as success and closes the form with
                ' DialogResult OK. Any other returned text is shown as an error, and the form
                ' stays open for correction.
                If Result = "OK" Then
                    MessageBox.Show(rm.GetString("TlyRackPositionsCreatedAlert"), rm.GetString("TlyRackPositionsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    DialogResult = DialogResult.OK
                    Close()
                Else
                    MessageBox.Show(Result, rm.GetString("TlyRackPositionsMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Catch ex As Exception
                ' Exceptions are reported through the inner exception message, and the form stays
                ' open.
                MessageBox.Show(Util.GetInnerExceptionMessage2(ex), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Using
    End Sub

End Class
