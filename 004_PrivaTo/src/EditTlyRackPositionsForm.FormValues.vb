' Fills a bulk-edit form for a selection of rack position rows held in dtSelect, and checks the
' form before saving. LoadValuesForm writes the selected row count into a label, and ValidateForm
' later parses that label to enforce a limit. ConfigCheckBoxes compares every field across all
' selected rows. It ticks a field's checkbox and pre-fills its control only when every row holds
' the same value, then calls TotalDimension to show the volume. ValidateForm reads the same
' controls back, gathers every problem into one message, and returns whether the form may be used.
Imports System.Data.Entity.Core.Common.CommandTrees
Imports Oracle.DataAccess.Client

Partial Public Class EditTlyRackPositionsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes the first selected row as the reference and clears a field's flag as soon as any row
    ''' differs from it. Each flag then decides both the checkbox state and whether the reference
    ''' value is copied into the control.
    ''' </summary>
    Private Sub ConfigCheckBoxes()
        Try
            Cursor = Cursors.WaitCursor

            ' Asume todos los registros cuentan con los mismos datos 
            Dim fColumn, fHeight, fDepth As Boolean
            ' Every flag starts True and is only ever set to False, so a single differing row is
            ' enough to mark a field as mixed.
            fColumn = True
            fHeight = True
            fDepth = True


            Dim fMultireference As Boolean = True
            Dim fRackTypes As Boolean = True
            Dim fState As Boolean = True
            Dim fTypeRackPosition As Boolean = True
            Dim fOwner As Boolean = True
            Dim fItem As Boolean = True
            Dim fPia As Boolean = True
            Dim fQtyLpns As Boolean = True
            Dim fUoms As Boolean = True
            Dim fWithSize As Boolean = True
            Dim fHeightSize As Boolean = True
            Dim fDepthSize As Boolean = True
            Dim fAreaInput As Boolean = True
            Dim fAreaSupply As Boolean = True
            Dim fAreaPicking As Boolean = True

            ' These seven fields are read without a DBNull check, so the first row must hold
            ' values for them. An empty selection or a null here fails and lands in the Catch.
            Dim oColumn As Int16 = dtSelect(0)("RCP_COLUMN")
            Dim oHeight As Int16 = dtSelect(0)("RCP_HEIGHT")
            Dim oDepth As Int16 = dtSelect(0)("RCP_DEPTH")
            Dim oMultireference As String = dtSelect(0)("RCP_MULTIREFERENCE")
            Dim oRackTypeId As Long = dtSelect(0)("RCP_RACK_TYPE_ID")
            Dim oState As String = dtSelect(0)("RCP_STATE")
            Dim oType As String = dtSelect(0)("RCP_TYPE")
            Dim oInputAreaId As Long
            ' Nullable fields fall back to 0 or an empty string, and later code treats 0 as "no
            ' value" when deciding whether to select a combo or fill a text box.
            If Not IsDBNull(dtSelect(0)("RCP_INPUT_AREA_ID")) Then oInputAreaId = dtSelect(0)("RCP_INPUT_AREA_ID")
            Dim oPickingAreaId As Long
            If Not IsDBNull(dtSelect(0)("RCP_PICKING_AREA_ID")) Then oPickingAreaId = dtSelect(0)("RCP_PICKING_AREA_ID")
            Dim oSupplyAreaId As Long = 0
            If Not IsDBNull(dtSelect(0)("RCP_SUPPLY_AREA_ID")) Then oSupplyAreaId = dtSelect(0)("RCP_SUPPLY_AREA_ID")
            Dim oOwnerId As Long = 0
            If Not IsDBNull(dtSelect(0)("RCP_OWNER_ID")) Then oOwnerId = dtSelect(0)("RCP_OWNER_ID")
            Dim oItemId As Long = 0
            If Not IsDBNull(dtSelect(0)("RCP_ITEM_ID")) Then oItemId = dtSelect(0)("RCP_ITEM_ID")
            Dim oPia As String = ""
            If Not IsDBNull(dtSelect(0)("RCP_PIA")) Then oPia = dtSelect(0)("RCP_PIA")
            Dim oAllowedLpns As Long = 0
            If Not IsDBNull(dtSelect(0)("RCP_ALLOWED_LPNS")) Then oAllowedLpns = dtSelect(0)("RCP_ALLOWED_LPNS")
            Dim oUomId As Long = 0
            If Not IsDBNull(dtSelect(0)("RCP_UOM_ID")) Then oUomId = dtSelect(0)("RCP_UOM_ID")
            Dim oHeightSize As Decimal
            If Not IsDBNull(dtSelect(0)("RCP_HEIGHT_SIZE")) Then oHeightSize = dtSelect(0)("RCP_HEIGHT_SIZE")
            Dim oWidthSize As Decimal
            If Not IsDBNull(dtSelect(0)("RCP_WIDTH_SIZE")) Then oWidthSize = dtSelect(0)("RCP_WIDTH_SIZE")
            Dim oDepthSize As Decimal
            If Not IsDBNull(dtSelect(0)("RCP_DEPTH_SIZE")) Then oDepthSize = dtSelect(0)("RCP_DEPTH_SIZE")


            ' The loop also visits the first row, which always matches itself, so a single-row
            ' selection keeps every flag True.
            For Each row As DataRow In dtSelect.Rows

                ' Example: rows with columns 1, 1 and 2 clear fColumn at the third row, so the
                ' column labels are not made visible.
                If oColumn <> row("RCP_COLUMN") Then fColumn = False
                If oHeight <> row("RCP_HEIGHT") Then fHeight = False
                If oDepth <> row("RCP_DEPTH") Then fDepth = False

                If oMultireference <> row("RCP_MULTIREFERENCE") Then fMultireference = False
                If oRackTypeId <> row("RCP_RACK_TYPE_ID") Then fRackTypes = False
                If oState <> row("RCP_STATE") Then fState = False
                If oType <> row("RCP_TYPE") Then fTypeRackPosition = False
                If (row("RCP_INPUT_AREA_ID") Is Nothing AndAlso oInputAreaId = 0) Or oInputAreaId <> row("RCP_INPUT_AREA_ID") Then fAreaInput = False
                If (row("RCP_SUPPLY_AREA_ID") Is Nothing AndAlso oSupplyAreaId = 0) Or oSupplyAreaId <> row("RCP_SUPPLY_AREA_ID") Then fAreaSupply = False
                If (row("RCP_PICKING_AREA_ID") Is Nothing AndAlso oPickingAreaId = 0) Or oPickingAreaId <> row("RCP_PICKING_AREA_ID") Then fAreaPicking = False

                If (row("RCP_OWNER_ID") Is Nothing AndAlso oOwnerId = 0) Or oOwnerId <> row("RCP_OWNER_ID") Or (oOwnerId > 0 AndAlso row("RCP_OWNER_ID") Is Nothing) Then fOwner = False
                If (row("RCP_ITEM_ID") Is Nothing AndAlso oItemId = 0) Or oItemId <> row("RCP_ITEM_ID") Or (oItemId > 0 AndAlso row("RCP_ITEM_ID") Is Nothing) Then fItem = False

                If row("RCP_PIA") Is Nothing Or oPia <> row("RCP_PIA") Then fPia = False

                If oAllowedLpns <> row("RCP_ALLOWED_LPNS") Then fQtyLpns = False
                If oUomId <> row("RCP_UOM_ID") Then fUoms = False

                If oHeightSize <> row("RCP_HEIGHT_SIZE") Then fHeightSize = False
                If oWidthSize <> row("RCP_WIDTH_SIZE") Then fWithSize = False
                If oDepthSize <> row("RCP_DEPTH_SIZE") Then fDepthSize = False
            Next

            '  Asigna los valores

            If fColumn Then
                ' Column, height and depth are only displayed, never edited, so they appear only
                ' when all rows share them.
                LblColumns.Visible = True
                LblColumsValue.Visible = True
                LblColumsValue.Text = oColumn
            End If
            If fHeight Then
                LblHeights.Visible = True
                LblHeightsValue.Visible = True
                LblHeightsValue.Text = oHeight
            End If
            If fDepth Then
                LblDepths.Visible = True
                LblDepthsValue.Visible = True
                LblDepthsValue.Text = oDepth
            End If

            ChkMultireference.Checked = fMultireference
            If fMultireference Then
                ' Any stored value other than "Y" selects No. When the rows disagree, neither
                ' radio button is touched.
                If oMultireference = "Y" Then RbtYes.Checked = True Else RbtNo.Checked = True
            End If
            ChkRackTypes.Checked = fRackTypes
            If fRackTypes Then CmbRackTypes.SelectedValue = oRackTypeId
            ChkState.Checked = fState
            If fState Then CmbState.SelectedValue = oState
            ChkTypeRackPosition.Checked = fTypeRackPosition
            If fTypeRackPosition Then
                CmbRackPositionTypes.SelectedValue = oType
                ViewTypeRackPositionOption(oType)
                ' Type "A" uses the input area. Every other type uses the supply and picking
                ' areas, so only that pair of checkboxes is set for those types.
                If oType = "A" Then
                    ChkAreaInput.Checked = fAreaInput
                    If fAreaInput AndAlso oInputAreaId <> 0 Then CmbAreaInput.SelectedValue = oInputAreaId
                Else
                    ChkAreaSupply.Checked = fAreaSupply
                    If fAreaSupply AndAlso oSupplyAreaId <> 0 Then CmbAreaSupply.SelectedValue = oSupplyAreaId
                    ChkAreaPicking.Checked = fAreaPicking
                    If fAreaPicking AndAlso oPickingAreaId <> 0 Then CmbAreaPicking.SelectedValue = oPickingAreaId
                End If
            End If
            ' The owner is looked up through the service only when all rows share a non-zero
            ' owner. The result is kept in oOwner, and oItem is set the same way for the item.
            ChkOwner.Checked = fOwner
            If fOwner AndAlso oOwnerId <> 0 Then
                oOwner = ServiceMaintenance.TmtOwnersGetById(oOwnerId)
                LblOwnerValue.Text = oOwner.OWN_NAME
                ' The item is handled only inside the owner branch, so when owners differ or are
                ' empty, the item checkbox and the character buttons are left as they were.
                ChkItem.Checked = fItem
                If fItem AndAlso oItemId <> 0 Then
                    oItem = ServiceMaintenance.TmtItemsGetByKey(oItemId)
                    LblItemValue.Text = oItem.MAI_SKU & "-" & oItem.MAI_DESCRIPTION
                    ShowCharBtns(Util.TlyRackPositionActions.Item)
                Else
                    ShowCharBtns(Util.TlyRackPositionActions.Owner)
                End If
            End If
            ChkPIA.Checked = fPia
            If fPia Then
                If oPia = "Y" Then RbtPiaYes.Checked = True Else RbtPiaN.Checked = True
            End If
            ChkQtyLpns.Checked = fQtyLpns
            ' The allowed LPN count is copied even when it is 0, unlike the sizes below.
            If fQtyLpns Then TxtAllowedLpns.Text = oAllowedLpns
            ChkUoms.Checked = fUoms
            If fUoms Then CmbUoms.SelectedValue = oUomId
            ChkHeightSize.Checked = fHeightSize
            ' A shared size of 0 leaves the text box unchanged, so a null size read as 0 never
            ' shows up as "0".
            If fHeightSize AndAlso oHeightSize <> 0 Then TxtHeight.Text = oHeightSize
            ChkWithSize.Checked = fWithSize
            If fWithSize AndAlso oWidthSize <> 0 Then TxtWidth.Text = oWidthSize
            ChkDepthSize.Checked = fDepthSize
            If fDepthSize AndAlso oDepthSize <> 0 Then TxtDepth.Text = oDepthSize

            ' Runs after the size boxes are filled so the volume label reflects the values just
            ' loaded.
            TotalDimension()

        Catch ex As Exception
            ' Any failure, including an empty selection or a failed owner or item lookup, stops
            ' the remaining assignments and is reported by its message only.
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            Cursor = Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' The volume is shown only when all three sizes are numbers. For example, 2 × 1.5 × 0.8
    ''' shows 2.4. The unit copies the width's unit label. A blank or half-typed size (such as ",")
    ''' shows "0".
    ''' </summary>
    Private Sub TotalDimension()
        ' Hides the "3" and unit labels first, so they stay hidden unless all three sizes parse.
        Lbl3.Visible = False
        LblUomTotalDimensions.Text = ""
        LblUomTotalDimensions.Visible = False

        If Not IsNumeric(TxtHeight.Text) OrElse Not IsNumeric(TxtWidth.Text) OrElse Not IsNumeric(TxtDepth.Text) Then
            LblTotalDimensionsValue.Text = "0"
        Else
            Lbl3.Visible = True
            LblUomTotalDimensions.Visible = True
            ' The product is a Decimal assigned to Text, so it is converted with the current
            ' culture formatting.
            LblTotalDimensionsValue.Text = Decimal.Parse(TxtHeight.Text) * Decimal.Parse(TxtWidth.Text) * Decimal.Parse(TxtDepth.Text)
            LblUomTotalDimensions.Text = LblUomWidth.Text
        End If

    End Sub


    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' The count stored here is what ValidateForm parses back to check the selection limit.
    ''' </summary>
    Private Sub LoadValuesForm()
        LblRackPositionsSelectValue.Text = dtSelect.Rows.Count
    End Sub

    ''' <summary>
    ''' Each failed check appends its localized message and a line feed, so the user sees every
    ''' problem at once rather than only the first.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Try
            Dim fIsValid As Boolean = True
            Dim sMessage As String = ""
            Cursor = Cursors.WaitCursor
            ' Message texts are looked up by key in the language resource, which is disposed when
            ' the block ends.
            Using ResourceLang = New Resources.ResXResourceSet(My.Resources.langFile)
                ' 500 rows pass and 501 rows fail. The count comes from the label set by
                ' LoadValuesForm.
                If Long.Parse(LblRackPositionsSelectValue.Text) > 500 Then
                    sMessage = sMessage & ResourceLang.GetString("TlyRackPositionsLimitedAlert") & vbLf
                    fIsValid = False
                End If
                If ChkMultireference.Checked Then
                    If Not (RbtYes.Checked OrElse RbtNo.Checked) Then
                        sMessage = sMessage & ResourceLang.GetString("TlyRackPositionsMultireferenceAlert") & vbLf
                        fIsValid = False
                    End If
                End If
                If ChkRackTypes.Checked Then
                    ' "0" is the combo value meaning nothing was chosen. A check applies only when
                    ' its field's checkbox is ticked.
                    If CmbRackTypes.SelectedValue = "0" Then
                        sMessage = sMessage & ResourceLang.GetString("TlyRackPositionsRackTypesAlert") & vbLf
                        fIsValid = False
                    End If
                End If
                If ChkState.Checked Then
                    If CmbState.SelectedValue = "0" Then
                        sMessage = sMessage & ResourceLang.GetString("TlyRackPositionsStateAlert") & vbLf
                        fIsValid = False
                    End If
                End If
                If ChkTypeRackPosition.Checked Then
                    If CmbRackPositionTypes.SelectedValue = "" Then
                        sMessage = sMessage & ResourceLang.GetString("TlyRackPositionsTypesAlert") & vbLf
                        fIsValid = False
                    Else
                        ' "A" requires an input area and "P" requires both supply and picking
                        ' areas. Any other type passes with no area check.
                        Select Case CmbRackPositionTypes.SelectedValue
                            Case "A"
                                If CmbAreaInput.SelectedValue = "0" Then
                                    sMessage = sMessage & ResourceLang.GetString("TlyRackPositionsAreaInputAlert") & vbLf
                                    fIsValid = False
                                End If
                            Case "P"
                                If CmbAreaSupply.SelectedValue = "0" Then
                                    sMessage = sMessage & ResourceLang.GetString("TlyRackPositionsAreaSupplyAlert") & vbLf
                                    fIsValid = False
                                End If
                                If CmbAreaPicking.SelectedValue = "0" Then
                                    sMessage = sMessage & ResourceLang.GetString("TlyRackPositionsAreaPickingAlert") & vbLf
                                    fIsValid = False
                                End If
                        End Select
                    End If
                End If
                ' Allowed LPNs are required whether or not ChkQtyLpns is ticked. For example, "12"
                ' passes, while "" and "-3" each add the same message.
                If TxtAllowedLpns.Text = "" Then
                    sMessage = sMessage & ResourceLang.GetString("TlyRackPositionsAllowedLpnAlert") & vbLf
                    fIsValid = False
                Else
                    ' A non-numeric entry gives the same message as a value of zero or less.
                    Dim lAllowedLpns As Long
                    If Not Long.TryParse(TxtAllowedLpns.Text, lAllowedLpns) OrElse lAllowedLpns <= 0 Then
                        sMessage = sMessage & ResourceLang.GetString("TlyRackPositionsAllowedLpnAlert") & vbLf
                        fIsValid = False
                    End If
                End If
                If ChkUoms.Checked Then
                    If CmbUoms.SelectedValue = "0" Then
                        sMessage = sMessage & ResourceLang.GetString("TlyRackPositionsUomsAlert") & vbLf
                        fIsValid = False
                    End If
                End If
                ' The message box appears only on failure. A valid form returns True silently.
                If Not fIsValid Then
                    MessageBox.Show(sMessage,
                                    ResourceLang.GetString("TlyRackPositionsMsgBoxNotValidAlert"),
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information,
                                    MessageBoxDefaultButton.Button1)
                End If
            End Using
            ' If anything above throws, the empty Catch swallows the error and the function ends
            ' without a Return, giving False with no message shown.
            Return fIsValid
        Catch ex As Exception

        Finally
            ' Restores the cursor on every path, including a thrown exception.
            Cursor = Cursors.Default
        End Try
    End Function
End Class
