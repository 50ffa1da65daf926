' Edit-form actions for a rule record and its list of restrictions, which are shown as rows in
' DataGridView1. Saving runs ValidateForm first, then asks for confirmation, then calls Save. Save
' copies the form controls onto oRule, creates or updates it according to Action, and writes every
' grid row as a restriction before one Context.SaveChanges call. Save reports failure only through
' mSaveSucceeded, which BtnSave_Click reads to decide whether to close. The add and delete row
' handlers change the list l and then bind the grid to a new l.ToArray snapshot each time.
Imports TorreVo
Imports MRG.Controls.UI
Imports SW_MAINTENANCE_OBJECTS
Imports FensaLia

Partial Public Class CreateEditTmtRulesForm02
    Inherits System.Windows.Forms.Form
    Implements CCLIDatagridControl

    ''' <summary>
    ''' Save has no return value, so it reports its result here. The flag is cleared when Save
    ''' starts and set only after SaveChanges succeeds.
    ''' </summary>
    Private mSaveSucceeded As Boolean = False

    ''' <summary>
    ''' Runs every check rather than stopping at the first failure, collecting one line-feed-ended
    ''' message per problem. Returns False if any check fails, and the user then sees all problems
    ''' in a single message box.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        Dim mesagues As String = ""
        Dim strResult As Boolean = True

        Try
            Me.Cursor = Cursors.WaitCursor

            ' A SelectedValue of "0" fails this check and the quantity-function and
            ' pick-label-type checks below. The state combo is instead checked against an empty
            ' string.
            If CmbTaskTypes.SelectedValue = "0" Then
                mesagues = mesagues & GetResxMessage("TmtRulesTaskTypesAlert") + Chr(10)
                strResult = False
            End If


            If TxtName.Text.Trim = "" Then
                mesagues = mesagues & GetResxMessage("TmtRulesNameAlert") + Chr(10)
                strResult = False
            End If

            If TxtDescription.Text.Trim = "" Then
                mesagues = mesagues & GetResxMessage("TmtRulesDescriptionAlert") + Chr(10)
                strResult = False
            End If

            If CmbState.SelectedValue = "" Then
                mesagues = mesagues & GetResxMessage("TmtRulesStateAlert") + Chr(10)
                strResult = False
            End If

            ' The quantity function is required only for task types listed in
            ' QuantityFunctionsTaskTypesCodes. For other task types the combo is not checked.
            If QuantityFunctionsTaskTypesCodes.Contains(CmbTaskTypes.SelectedValue) Then
                If CmbQuantityFunction.SelectedValue = "0" Then
                    mesagues = mesagues & GetResxMessage("TmtRulesQuantityFunctionAlert") + Chr(10)
                    strResult = False
                End If
            End If


            If PickingOptionsTaskTypesCodes.Contains(CmbTaskTypes.SelectedValue) Then
                If CmbPickLablType.SelectedValue = "0" Then
                    mesagues = mesagues & GetResxMessage("TmtRulesPickLabelTypeAlert") + Chr(10)
                    strResult = False
                End If
            End If


            ' Grid messages add the 1-based row number. For example, a third row with sequence 1
            ' and conjunction 2 fails the conjunction check and adds TmtRulesDgvConjuctionAlert
            ' followed by "(3)".
            If DataGridView1.Rows.Count > 0 Then
                For Each row As DataGridViewRow In DataGridView1.Rows
                    ' A row whose sequence is 1 must have an empty or zero conjunction. The
                    ' conjunction check is skipped when the sequence itself is missing.
                    If row.Cells("RES_SEQUENCE").Value = Nothing Or row.Cells("RES_SEQUENCE").Value = 0 Then
                        mesagues = mesagues & GetResxMessage("TmtRulesDgvSequenceAlert") & "(" & (row.Index + 1) & ")" + Chr(10)
                        strResult = False

                    ElseIf row.Cells("RES_SEQUENCE").Value = 1 AndAlso (row.Cells("RES_CONJUCTION_ID").Value IsNot Nothing AndAlso row.Cells("RES_CONJUCTION_ID").Value <> 0) Then
                        mesagues = mesagues & GetResxMessage("TmtRulesDgvConjuctionAlert") & "(" & (row.Index + 1) & ")" + Chr(10)
                        strResult = False
                    End If

                    ' Object, attribute and operator are checked as a chain, so a row reports only
                    ' the first of them that is missing. The operand checks below run only when
                    ' all three are set.
                    If row.Cells("RES_OBJECT_ID").Value = 0 Then
                        mesagues = mesagues & GetResxMessage("TmtRulesDgvObjectAlert") & "(" & (row.Index + 1) & ")" + Chr(10)
                        strResult = False
                    ElseIf row.Cells("RES_ATTRIBUTE_ID").Value = Nothing Or row.Cells("RES_ATTRIBUTE_ID").Value = 0 Then
                        mesagues = mesagues & GetResxMessage("TmtRulesDgvAttributeAlert") & "(" & (row.Index + 1) & ")" + Chr(10)
                        strResult = False
                    ElseIf row.Cells("RES_OPERATOR_ID").Value = Nothing Or row.Cells("RES_OPERATOR_ID").Value = 0 Then
                        mesagues = mesagues & GetResxMessage("TmtRulesDgvOperatorAlert") & "(" & (row.Index + 1) & ")" + Chr(10)
                        strResult = False

                    Else
                        ' Reads the operator's ROP_HASOPERAND flag. Only when it is "Y" must the
                        ' row have an operand type and either a non-empty RES_VALUE or a nonzero
                        ' RES_OPERAND_ID.
                        Dim TmtRestrictionOperators As TMT_RESTRICTION_OPERATORS = TmtRestrictionOperatorsDao.GetById(row.Cells("RES_OPERATOR_ID").Value)
                        If TmtRestrictionOperators.ROP_HASOPERAND = "Y" Then
                            If row.Cells("RES_OPERANDTYPE_ID").Value = Nothing Or row.Cells("RES_OPERANDTYPE_ID").Value = 0 Then

                                mesagues = mesagues & GetResxMessage("TmtRulesDgvOperandTypeAlert") & "(" & (row.Index + 1) & ")" + Chr(10)
                                strResult = False

                            ElseIf (row.Cells("RES_VALUE").Value = "" AndAlso (row.Cells("RES_OPERAND_ID").Value = Nothing Or row.Cells("RES_OPERAND_ID").Value = 0)) Then
                                mesagues = mesagues & GetResxMessage("TmtRulesDgvValueAndOperandAlert") & "(" & (row.Index + 1) & ")" + Chr(10)
                                strResult = False
                            End If
                        End If
                    End If
                Next
            End If


            If Not strResult Then
                MessageBox.Show(mesagues, GetResxMessage("TmtRulesMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If

        Catch ex As Exception
            ' An exception here, for example from the operator lookup, counts as a failed
            ' validation, so the save is not attempted.
            strResult = False
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK,
                          MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Return strResult
    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        If ValidateForm() Then
            ' The confirmation text depends on Action. Any Action other than CREATE gets the edit
            ' wording.
            Dim mesagues As String = IIf(Action = ActionForm.CREATE, GetResxMessage("TmtRulessMsgBoxConfirm1Alert"), GetResxMessage("TmtRulesMsgBoxConfirm2Alert"))

            If MessageBox.Show(mesagues, GetResxMessage("TmtRulesMsgBoxConfirmAlert"), MessageBoxButtons.YesNo,
                        MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                Save()
                ' Save has already shown its own error, so the form stays open with the user's
                ' input unchanged.
                If Not mSaveSucceeded Then Exit Sub

                Select Case Action
                    Case ActionForm.CREATE
                        MessageBox.Show(GetResxMessage("TmtRulesCreatedAlert"),
                                    GetResxMessage("TmtInboundTypesMsgBoxConfirmAlert"),
                                    MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    Case ActionForm.EDIT
                        MessageBox.Show(GetResxMessage("TmtRulesEditedAlert"),
                                    GetResxMessage("TmtInboundTypesMsgBoxConfirmAlert"),
                                    MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End Select

                ' DialogResult is set to OK only after a successful save.
                DialogResult = System.Windows.Forms.DialogResult.OK

                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The rule fields are assigned in the same way as in CreateRule. This method also sets the
    ''' validation flags and writes the restriction rows, all committed by one SaveChanges call at
    ''' the end.
    ''' </summary>
    Private Sub Save()
        Try
            mSaveSucceeded = False
            Me.Cursor = Cursors.WaitCursor

            oRule.RUL_TASK_TYPE_ID = CmbTaskTypes.SelectedValue
            oRule.RUL_OWNER_ID = ctx.Owner.OWN_ID
            oRule.RUL_DEPOT_ID = ctx.Depot.DPT_ID
            oRule.RUL_NAME = TxtName.Text
            oRule.RUL_DESCRIPTION = TxtDescription.Text
            oRule.RUL_STATE = CmbState.SelectedValue

            ' An empty combo leaves the previous RUL_QTY_FUNCTION_ID or RUL_PICK_LABELTYPE on
            ' oRule rather than clearing it.
            If CmbQuantityFunction.SelectedValue <> Nothing Then
                oRule.RUL_QTY_FUNCTION_ID = CmbQuantityFunction.SelectedValue
            End If

            If CmbPickLablType.SelectedValue <> Nothing Then
                oRule.RUL_PICK_LABELTYPE = CmbPickLablType.SelectedValue
            End If

            If ChkPickByOrder.Checked Then
                oRule.RUL_PICK_BY_ORDER = "Y"
            Else
                oRule.RUL_PICK_BY_ORDER = "N"
            End If
            If ChkTaskByOrder.Checked Then
                oRule.RUL_TASK_BY_ORDER = "Y"
            Else
                oRule.RUL_TASK_BY_ORDER = "N"
            End If

            ' When boolQuantityFunctions is False, all three validation flags are stored as "F"
            ' instead of "Y" or "N", whatever the check boxes show.
            If boolQuantityFunctions Then
                oRule.RUL_VALIDATE_SKU = IIf(chkValidarSku.Checked, "Y", "N")
                oRule.RUL_VALIDATE_LPN = IIf(chkValidarLpn.Checked, "Y", "N")
                oRule.RUL_VALIDATE_LOCATION = IIf(chkValidarUbicacion.Checked, "Y", "N")
            Else
                oRule.RUL_VALIDATE_SKU = "F"
                oRule.RUL_VALIDATE_LPN = "F"
                oRule.RUL_VALIDATE_LOCATION = "F"
            End If

            ' Action decides between Create and Update. Any other value writes no rule but still
            ' processes the restrictions.
            Select Case Action
                Case ActionForm.CREATE
                    TmtRulesDao.Create(oRule, ctx.UserName)
                Case ActionForm.EDIT
                    TmtRulesDao.Update(oRule, ctx.UserName)
            End Select

            ' Decided per row: a row with no RES_ID gets a new id from GetUID and is created, and
            ' a row with an id is updated.
            Dim create As Boolean = True
            For Each row As DataGridViewRow In DataGridView1.Rows
                Dim oTmtRestrictions As New TMT_RESTRICTIONS
                If row.Cells("RES_ID").Value = Nothing Then
                    oTmtRestrictions.RES_ID = TmtRestrictionsDao.GetUID
                    create = True
                Else
                    oTmtRestrictions.RES_ID = row.Cells("RES_ID").Value
                    create = False
                End If

                oTmtRestrictions.RES_RULE_ID = o.RUL_ID
                ' Zero numeric ids and empty strings in optional cells are stored as Nothing.
                oTmtRestrictions.RES_CONJUCTION_ID = IIf(row.Cells("RES_CONJUCTION_ID").Value = 0, Nothing, row.Cells("RES_CONJUCTION_ID").Value)
                oTmtRestrictions.RES_GROUP_L = IIf(row.Cells("RES_GROUP_L").Value = "", Nothing, row.Cells("RES_GROUP_L").Value)
                oTmtRestrictions.RES_OBJECT_ID = row.Cells("RES_OBJECT_ID").Value
                oTmtRestrictions.RES_ATTRIBUTE_ID = row.Cells("RES_ATTRIBUTE_ID").Value
                oTmtRestrictions.RES_OPERATOR_ID = row.Cells("RES_OPERATOR_ID").Value
                oTmtRestrictions.RES_OPERANDTYPE_ID = IIf(row.Cells("RES_OPERANDTYPE_ID").Value = 0, Nothing, row.Cells("RES_OPERANDTYPE_ID").Value)
                oTmtRestrictions.RES_VALUE = IIf(row.Cells("RES_VALUE").Value = "", Nothing, row.Cells("RES_VALUE").Value)
                oTmtRestrictions.RES_OPERAND_ID = IIf(row.Cells("RES_OPERAND_ID").Value = 0, Nothing, row.Cells("RES_OPERAND_ID").Value)
                oTmtRestrictions.RES_GROUP_R = IIf(row.Cells("RES_GROUP_R").Value = "", Nothing, row.Cells("RES_GROUP_R").Value)
                ' ValidateForm has already rejected empty and zero sequences, so Parse receives a
                ' value here.
                oTmtRestrictions.RES_SEQUENCE = Long.Parse(row.Cells("RES_SEQUENCE").Value)

                ' Every saved restriction is written with state "A", whatever state it had before.
                oTmtRestrictions.RES_STATE = "A"

                If create Then
                    TmtRestrictionsDao.Create(oTmtRestrictions, ctx.UserName)
                Else
                    TmtRestrictionsDao.Update(oTmtRestrictions, ctx.UserName)
                End If
            Next

            Context.SaveChanges()
            mSaveSucceeded = True

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK,
                           MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Shows exactly one of BtnCreate and BtnSave, chosen by Action. For any other Action both stay
    ''' hidden.
    ''' </summary>
    Private Sub ShowActionButton()

        BtnCreate.Visible = False
        BtnSave.Visible = False

        Select Case Action
            Case ActionForm.CREATE
                BtnCreate.Visible = True
            Case ActionForm.EDIT
                BtnSave.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Writes only the rule fields and commits them, without the validation flags or restrictions.
    ''' Errors are shown in a message box and not reported to the caller.
    ''' </summary>
    Private Sub CreateRule()

        Try
            oRule.RUL_TASK_TYPE_ID = CmbTaskTypes.SelectedValue
            oRule.RUL_OWNER_ID = ctx.Owner.OWN_ID
            oRule.RUL_DEPOT_ID = ctx.Depot.DPT_ID
            oRule.RUL_NAME = TxtName.Text
            oRule.RUL_DESCRIPTION = TxtDescription.Text
            oRule.RUL_STATE = CmbState.SelectedValue

            If CmbQuantityFunction.SelectedValue <> Nothing Then
                oRule.RUL_QTY_FUNCTION_ID = CmbQuantityFunction.SelectedValue
            End If

            If CmbPickLablType.SelectedValue <> Nothing Then
                oRule.RUL_PICK_LABELTYPE = CmbPickLablType.SelectedValue
            End If

            If ChkPickByOrder.Checked Then
                oRule.RUL_PICK_BY_ORDER = "Y"
            Else
                oRule.RUL_PICK_BY_ORDER = "N"
            End If
            If ChkTaskByOrder.Checked Then
                oRule.RUL_TASK_BY_ORDER = "Y"
            Else
                oRule.RUL_TASK_BY_ORDER = "N"
            End If

            TmtRulesDao.Create(oRule, ctx.UserName)

            Context.SaveChanges()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK,
                          MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub BtnAddRow_Click(sender As Object, e As EventArgs) Handles BtnAddRow.Click
        AddRowDgv()
    End Sub

    ''' <summary>
    ''' Acts only on the first selected row, after the user confirms.
    ''' </summary>
    Private Sub BtnDelRow_Click(sender As Object, e As EventArgs) Handles BtnDelRow.Click

        Try
            If DataGridView1.SelectedRows.Count > 0 Then
                If MessageBox.Show(GetResxMessage("TmtRulesDelRestrictionAlert"),
                                    GetResxMessage("TmtRulesMsgBoxConfirmAlert"),
                                    MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                    MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                    Me.Cursor = Cursors.WaitCursor

                    Dim o As VMT_RESTRICTIONS_VO1 = DataGridView1.SelectedRows(0).DataBoundItem

                    ' A row without RES_ID exists only in the list, so only rows that already have
                    ' an id are passed to TmtRestrictionsDao.Delete.
                    If Not o.RES_ID = Nothing Then
                        TmtRestrictionsDao.Delete(o.RES_ID, ctx.UserName)
                    End If

                    l.Remove(o)

                    ' The grid is bound to an array built from l, not to l itself. Every change to
                    ' l is therefore followed by a new DataSource assignment and by
                    ' ApplyCustomStyleDG1 again.
                    DataGridView1.DataSource = l.ToArray
                    ApplyCustomStyleDG1()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK,
                            MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub AddRowDgv()

        Dim oTmtRestrictions As New VMT_RESTRICTIONS_VO1

        ' The new row's sequence continues the count. With three rows in l, the new row gets
        ' sequence 4.
        oTmtRestrictions.RES_SEQUENCE = l.Count + 1
        l.Add(oTmtRestrictions)

        DataGridView1.DataSource = l.ToArray
        ' After rebinding, the current cell moves to the sequence cell of the new last row.
        DataGridView1.CurrentCell = DataGridView1.Rows(l.Count - 1).Cells("RES_SEQUENCE")
        ApplyCustomStyleDG1()

    End Sub

    ''' <summary>
    ''' Closes without saving and without setting DialogResult.
    ''' </summary>
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

End Class
