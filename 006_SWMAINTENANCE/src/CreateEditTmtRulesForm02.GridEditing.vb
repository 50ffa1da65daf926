' Drives in-place editing of a rule's restriction rows in DataGridView1 and of its sort criteria
' in DataGridView2. When a restriction cell starts editing, the matching combo box is loaded,
' placed over the cell and preselected from the row's id columns. Attributes are listed by object,
' operand types by data type and operands by operand type. The combos' SelectedValueChanged
' handlers and CellEndEdit copy the chosen alias and id back into the current row, and choosing an
' operator or operand type resets dependent cells and toggles which of RAT_ALIAS, RES_VALUE and
' ROP_ALIAS are read-only. Sort criteria are held in both SortCriterias and hSortCriteria (keyed
' by attribute id), and each add or delete is written at once through
' TmtRestrictionSortCriteriaDao.
Imports TorreVo
Imports FensaLia
Imports PrivaTo

Partial Public Class CreateEditTmtRulesForm02
    Inherits System.Windows.Forms.Form
    Implements CCLIDatagridControl


    ''' <summary>
    ''' Runs before a cell enters edit mode and only while FlatLoad is true. It reads the row's id
    ''' columns, then shows and preselects the combo box whose cell is selected. Combos for
    ''' unselected cells are hidden, so a combo left over from another cell does not stay on screen.
    ''' </summary>
    Private Sub DataGridView1_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DataGridView1.CellBeginEdit
        Try

            If FlatLoad Then
                Dim idConjuction As Int64
                Dim idObject As Int64
                Dim idAttribute As Int64
                Dim idDataType As Int64
                Dim idOperato As Int64
                Dim idOperandType As Int64
                Dim idOperand As Int64

                ' Each id stays -1 unless its cell holds a number above zero. For example, an
                ' empty or 0 RES_OBJECT_ID leaves idObject at -1. A non-numeric value makes
                ' Int64.Parse throw, and the Catch below reports it.
                idConjuction = -1
                idObject = -1
                idAttribute = -1
                idDataType = -1
                idOperato = -1
                idOperandType = -1
                idOperand = -1
                If DataGridView1.Rows(e.RowIndex).Cells("RES_CONJUCTION_ID").Value IsNot Nothing AndAlso Int64.Parse(DataGridView1.Rows(e.RowIndex).Cells("RES_CONJUCTION_ID").Value) > 0 Then
                    idConjuction = Int64.Parse(DataGridView1.Rows(e.RowIndex).Cells("RES_CONJUCTION_ID").Value)
                End If
                If DataGridView1.Rows(e.RowIndex).Cells("RES_OBJECT_ID").Value IsNot Nothing AndAlso Int64.Parse(DataGridView1.Rows(e.RowIndex).Cells("RES_OBJECT_ID").Value) > 0 Then
                    idObject = Int64.Parse(DataGridView1.Rows(e.RowIndex).Cells("RES_OBJECT_ID").Value)
                End If
                If DataGridView1.Rows(e.RowIndex).Cells("RES_ATTRIBUTE_ID").Value IsNot Nothing AndAlso Int64.Parse(DataGridView1.Rows(e.RowIndex).Cells("RES_ATTRIBUTE_ID").Value) > 0 Then
                    idAttribute = Int64.Parse(DataGridView1.Rows(e.RowIndex).Cells("RES_ATTRIBUTE_ID").Value)
                End If
                If DataGridView1.Rows(e.RowIndex).Cells("RSA_DATA_TYPE_ID").Value IsNot Nothing AndAlso Int64.Parse(DataGridView1.Rows(e.RowIndex).Cells("RSA_DATA_TYPE_ID").Value) > 0 Then
                    idDataType = Int64.Parse(DataGridView1.Rows(e.RowIndex).Cells("RSA_DATA_TYPE_ID").Value)
                End If
                If DataGridView1.Rows(e.RowIndex).Cells("RES_OPERANDTYPE_ID").Value IsNot Nothing AndAlso Int64.Parse(DataGridView1.Rows(e.RowIndex).Cells("RES_OPERANDTYPE_ID").Value) > 0 Then
                    idOperandType = Int64.Parse(DataGridView1.Rows(e.RowIndex).Cells("RES_OPERANDTYPE_ID").Value)
                End If
                If DataGridView1.Rows(e.RowIndex).Cells("RES_OPERATOR_ID").Value IsNot Nothing AndAlso Int64.Parse(DataGridView1.Rows(e.RowIndex).Cells("RES_OPERATOR_ID").Value) > 0 Then
                    idOperato = Int64.Parse(DataGridView1.Rows(e.RowIndex).Cells("RES_OPERATOR_ID").Value)
                End If
                If DataGridView1.Rows(e.RowIndex).Cells("RES_OPERAND_ID").Value IsNot Nothing AndAlso Int64.Parse(DataGridView1.Rows(e.RowIndex).Cells("RES_OPERAND_ID").Value) > 0 Then
                    idOperand = Int64.Parse(DataGridView1.Rows(e.RowIndex).Cells("RES_OPERAND_ID").Value)
                End If


                ' Every combo is shown only when the grid has focus and that combo's own display
                ' cell is selected. Its top-left corner is set to the edited cell's display
                ' rectangle, which the grid gives in its own client coordinates.
                If DataGridView1.Focused AndAlso DataGridView1.Rows(e.RowIndex).Cells("RSC_ALIAS").Selected Then
                    CmbConjuctions.Location = DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False).Location
                    CmbConjuctions.Visible = True
                    If idConjuction <> 0 Then
                        CmbConjuctions.SelectedValue = idConjuction
                    Else
                        CmbConjuctions.SelectedValue = "0"

                    End If
                Else
                    CmbConjuctions.Visible = False
                End If
                If DataGridView1.Focused AndAlso DataGridView1.Rows(e.RowIndex).Cells("RSO_ALIAS").Selected Then
                    CmbObjects.Location = DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False).Location
                    CmbObjects.Visible = True

                    If idObject <> 0 Then
                        CmbObjects.SelectedValue = idObject

                    Else
                        CmbObjects.SelectedValue = "0"
                    End If
                Else
                    CmbObjects.Visible = False
                End If
                If DataGridView1.Focused AndAlso DataGridView1.Rows(e.RowIndex).Cells("RSA_ALIAS").Selected Then


                    ' The attribute list depends on the row's object id, so it is rebuilt on every
                    ' edit; a row without an object passes -1. Setting SelectedIndex to 0 needs a
                    ' non-empty list, otherwise it throws and the Catch shows the message.
                    CmbAttributes.DataSource = TmtRestrictionAttributesDao.GetCList(idObject).ToArray
                    CmbAttributes.DisplayMember = "RSA_ALIAS"
                    CmbAttributes.ValueMember = "RSA_ID"
                    CmbAttributes.SelectedIndex = 0

                    CmbAttributes.Location = DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False).Location
                    CmbAttributes.Visible = True

                    If idAttribute <> 0 Then
                        CmbAttributes.SelectedValue = idAttribute
                    Else
                        CmbAttributes.SelectedValue = "0"

                    End If



                Else
                    CmbAttributes.Visible = False
                End If
                If DataGridView1.Focused AndAlso DataGridView1.Rows(e.RowIndex).Cells("ROP_OPERATOR_ALIAS").Selected Then
                    CmbOperators.Location = DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False).Location
                    CmbOperators.Visible = True

                    If idOperato <> 0 Then
                        CmbOperators.SelectedValue = idOperato
                    Else
                        CmbOperators.SelectedValue = "0"
                    End If

                Else
                    CmbOperators.Visible = False
                End If
                If DataGridView1.Focused AndAlso DataGridView1.Rows(e.RowIndex).Cells("RAT_ALIAS").Selected Then

                    ' Operand types are filtered by RSA_DATA_TYPE_ID, which
                    ' CmbAttributes_SelectedValueChanged copies from the chosen attribute. Picking
                    ' a different attribute therefore changes the list offered here on the next
                    ' edit.
                    CmbOperandTypes.DataSource = TmtRestrictionOperandTypesDao.GetCList(idDataType)
                    CmbOperandTypes.DisplayMember = "RAT_ALIAS"
                    CmbOperandTypes.ValueMember = "RAT_ID"
                    CmbOperandTypes.SelectedIndex = 0

                    CmbOperandTypes.Location = DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False).Location
                    CmbOperandTypes.Visible = True

                    If idOperandType <> 0 Then
                        CmbOperandTypes.SelectedValue = idOperandType
                    Else
                        CmbOperandTypes.SelectedValue = "0"
                    End If

                Else
                    CmbOperandTypes.Visible = False
                End If
                ' RES_VALUE is only unlocked here, for constant operand types. Locking it is left
                ' to the operator and operand type handlers.
                If DataGridView1.Rows(e.RowIndex).Cells("RES_VALUE").Selected Then
                    If DataGridView1.Rows(e.RowIndex).Cells("RAT_IS_CONSTANT").Value = "Y" Then
                        DataGridView1.Rows(e.RowIndex).Cells("RES_VALUE").ReadOnly = False

                    End If
                End If

                ' The operand combo is used only for non-constant operand types, and its list is
                ' filtered by the row's operand type id. For a constant type the operand cell is
                ' not unlocked and no list is loaded.
                If DataGridView1.Rows(e.RowIndex).Cells("ROP_ALIAS").Selected Then
                    If DataGridView1.Rows(e.RowIndex).Cells("RAT_IS_CONSTANT").Value = "N" Then
                        DataGridView1.Rows(e.RowIndex).Cells("ROP_ALIAS").ReadOnly = False

                        CmbOperands.DataSource = TmtRestrictionOperandsDao.GetCList(idOperandType)
                        CmbOperands.DisplayMember = "ROP_ALIAS"
                        CmbOperands.ValueMember = "ROP_ID"
                        CmbOperands.SelectedIndex = 0

                        CmbOperands.Location = DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False).Location
                        CmbOperands.Visible = True
                        If idOperand <> 0 Then
                            CmbOperands.SelectedValue = idOperand
                        Else
                            CmbOperands.SelectedValue = "0"
                        End If

                    End If
                Else
                    CmbOperands.Visible = False
                End If



            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)


        End Try
    End Sub

    ''' <summary>
    ''' After an edit ends, this copies the relevant combo selection into the row. The branch is
    ''' picked by the current cell's column index rather than e.ColumnIndex, and the numbers are
    ''' fixed column positions. Reordering or inserting grid columns therefore changes which combo
    ''' is read.
    ''' </summary>
    Private Sub DataGridView1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        Try
            Dim cbConjunction As TMT_RESTRICTION_CONJUCTIONS
            Dim cbObject As TMT_RESTRICTION_OBJECTS
            Dim cbAttribute As TMT_RESTRICTION_ATTRIBUTES
            Dim cbOperator As TMT_RESTRICTION_OPERATORS
            Dim cbOperandType As TMT_RESTRICTION_OPERANDTYPES
            Dim cbOperand As TMT_RESTRICTION_OPERANDS
            Dim idCol As Int64
            If FlatLoad AndAlso DataGridView1.Focused Then

                idCol = DataGridView1.CurrentCell.ColumnIndex

                Select Case idCol
                    ' Leaving column 2 on a row with a non-constant operand type clears RES_VALUE,
                    ' because such rows take an operand instead of a typed value.
                    Case 2
                        If DataGridView1.Rows(e.RowIndex).Cells("RAT_IS_CONSTANT").Value = "N" Then
                            DataGridView1.Rows(e.RowIndex).Cells("RES_VALUE").Value = ""
                        End If

                    ' Only column 21 copies the conjunction selection; columns 3 and 10 are
                    ' matched and leave the row as it is.
                    Case 3
                    Case 10
                    Case 21

                        cbConjunction = CmbConjuctions.SelectedItem

                        If cbConjunction IsNot Nothing Then
                            DataGridView1.Rows(e.RowIndex).Cells("RSC_ALIAS").Value = cbConjunction.RSC_ALIAS
                            DataGridView1.Rows(e.RowIndex).Cells("RES_CONJUCTION_ID").Value = cbConjunction.RSC_ID

                        End If

                    Case 34

                        cbObject = CmbObjects.SelectedItem

                        If cbObject IsNot Nothing Then
                            DataGridView1.Rows(e.RowIndex).Cells("RSO_ALIAS").Value = cbObject.RSO_ALIAS
                            DataGridView1.Rows(e.RowIndex).Cells("RES_OBJECT_ID").Value = cbObject.RSO_ID

                        End If
                    ' Each remaining case writes both the display alias and the id column, so the
                    ' two always come from the same combo item. A Nothing selection leaves the row
                    ' untouched.
                    Case 41
                        ' TMT_RESTRICTION_ATTRIBUTES

                        cbAttribute = CmbAttributes.SelectedItem

                        If cbAttribute IsNot Nothing Then
                            DataGridView1.Rows(e.RowIndex).Cells("RSA_ALIAS").Value = cbAttribute.RSA_ALIAS
                            DataGridView1.Rows(e.RowIndex).Cells("RES_ATTRIBUTE_ID").Value = cbAttribute.RSA_ID

                        End If
                    Case 63
                        cbOperator = CmbOperators.SelectedItem

                        If cbOperator IsNot Nothing Then
                            DataGridView1.Rows(e.RowIndex).Cells("ROP_OPERATOR_ALIAS").Value = cbOperator.ROP_ALIAS
                            DataGridView1.Rows(e.RowIndex).Cells("RES_OPERATOR_ID").Value = cbOperator.ROP_ID

                        End If
                    Case 51
                        cbOperandType = CmbOperandTypes.SelectedItem

                        If cbOperandType IsNot Nothing Then
                            DataGridView1.Rows(e.RowIndex).Cells("RAT_ALIAS").Value = cbOperandType.RAT_ALIAS
                            DataGridView1.Rows(e.RowIndex).Cells("RES_OPERANDTYPE_ID").Value = cbOperandType.RAT_ID

                        End If
                    Case 57
                        cbOperand = CmbOperands.SelectedItem

                        If cbOperand IsNot Nothing Then
                            DataGridView1.Rows(e.RowIndex).Cells("ROP_ALIAS").Value = cbOperand.ROP_ALIAS
                            DataGridView1.Rows(e.RowIndex).Cells("RES_OPERAND_ID").Value = cbOperand.ROP_ID

                        End If
                    Case Else
                End Select

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)


        End Try
    End Sub


    ''' <summary>
    ''' Any grid data error, for example text typed into a numeric column, shows the resource
    ''' message. Cancel is then set to False.
    ''' </summary>
    Private Sub DataGridView1_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        MessageBox.Show(Util.GetResxMessage("TobOutboundDgvNumberError"), "Alert",
                        MessageBoxButtons.OK)
        e.Cancel = False
    End Sub


    ''' <summary>
    ''' Copies the conjunction into the current row on every selection change, so the row updates
    ''' while the combo is still open rather than only at CellEndEdit.
    ''' </summary>
    Private Sub CmbConjuctions_SelectedValueChanged(sender As Object, e As EventArgs)

        Dim cbConjunction As TMT_RESTRICTION_CONJUCTIONS

        Dim idRow As Int64


        If FlatLoad Then

            cbConjunction = CmbConjuctions.SelectedItem

            If cbConjunction IsNot Nothing Then


                idRow = DataGridView1.CurrentCell.RowIndex

                DataGridView1.Rows(CType(idRow, Integer)).Cells("RSC_ALIAS").Value = cbConjunction.RSC_ALIAS
                DataGridView1.Rows(CType(idRow, Integer)).Cells("RES_CONJUCTION_ID").Value = cbConjunction.RSC_ID

            End If
        End If

    End Sub

    Private Sub CmbObjects_SelectedValueChanged(sender As Object, e As EventArgs)

        Dim cbObject As TMT_RESTRICTION_OBJECTS


        Dim idRow As Int64


        If FlatLoad Then

            cbObject = CmbObjects.SelectedItem

            If cbObject IsNot Nothing Then

                idRow = DataGridView1.CurrentCell.RowIndex


                DataGridView1.Rows(CType(idRow, Integer)).Cells("RSO_ALIAS").Value = cbObject.RSO_ALIAS
                DataGridView1.Rows(CType(idRow, Integer)).Cells("RES_OBJECT_ID").Value = cbObject.RSO_ID

            End If
        End If

    End Sub

    Private Sub CmbAttributes_SelectedValueChanged(sender As Object, e As EventArgs)


        Dim cbAttribute As TMT_RESTRICTION_ATTRIBUTES

        Dim idObject As Int64
        Dim idRow As Int64

        ' The current cell is read before FlatLoad is checked, so this handler needs a current
        ' cell even during loading. CLng of an empty object cell gives 0, which skips the update.
        ' The data type id is copied as well, because it later filters the operand types list.
        idRow = DataGridView1.CurrentCell.RowIndex
        idObject = CLng(DataGridView1.Rows(CType(idRow, Integer)).Cells("RES_OBJECT_ID").Value)

        If FlatLoad AndAlso idObject > 0 AndAlso DataGridView1.Rows(CType(idRow, Integer)).Cells("RSA_ALIAS").Selected Then
            cbAttribute = CmbAttributes.SelectedItem

            If cbAttribute IsNot Nothing Then

                DataGridView1.Rows(CType(idRow, Integer)).Cells("RSA_ALIAS").Value = cbAttribute.RSA_ALIAS
                DataGridView1.Rows(CType(idRow, Integer)).Cells("RES_ATTRIBUTE_ID").Value = cbAttribute.RSA_ID
                DataGridView1.Rows(CType(idRow, Integer)).Cells("RSA_DATA_TYPE_ID").Value = cbAttribute.RSA_DATA_TYPE_ID

            End If
        End If

    End Sub


    ''' <summary>
    ''' Applies a chosen operator to the current row. Selections whose ROP_ID is 0 are ignored,
    ''' leaving the row unchanged.
    ''' </summary>
    Private Sub CmbOperators_SelectedValueChanged(sender As Object, e As EventArgs)

        Dim cbOperator As TMT_RESTRICTION_OPERATORS

        Dim idRow As Int64
        Dim idCol As Int64

        If FlatLoad Then
            idRow = DataGridView1.CurrentCell.RowIndex
            idCol = DataGridView1.CurrentCell.ColumnIndex

            cbOperator = CmbOperators.SelectedItem

            If cbOperator IsNot Nothing AndAlso cbOperator.ROP_ID <> 0 Then

                DataGridView1.Rows(CType(idRow, Integer)).Cells("ROP_OPERATOR_ALIAS").Value = cbOperator.ROP_ALIAS
                DataGridView1.Rows(CType(idRow, Integer)).Cells("RES_OPERATOR_ID").Value = cbOperator.ROP_ID
                DataGridView1.Rows(CType(idRow, Integer)).Cells("ROP_OPERATOR_HASOPERAND").Value = cbOperator.ROP_HASOPERAND


                ' A new operator clears the row's operand type, constant flag and operand, so
                ' values chosen under the previous operator are not kept.
                DataGridView1.Rows(CType(idRow, Integer)).Cells("RAT_ALIAS").Value = ""
                DataGridView1.Rows(CType(idRow, Integer)).Cells("RES_OPERANDTYPE_ID").Value = 0L
                DataGridView1.Rows(CType(idRow, Integer)).Cells("RAT_IS_CONSTANT").Value = ""

                DataGridView1.Rows(CType(idRow, Integer)).Cells("ROP_ALIAS").Value = ""
                DataGridView1.Rows(CType(idRow, Integer)).Cells("RES_OPERAND_ID").Value = 0L

                ' Operators without an operand lock the operand type, value and operand cells, and
                ' those with one unlock them. Any other ROP_HASOPERAND value leaves the read-only
                ' flags as they were.
                If cbOperator.ROP_HASOPERAND = "N" Then
                    DataGridView1.Rows(CType(idRow, Integer)).Cells("RAT_ALIAS").ReadOnly = True

                    DataGridView1.Rows(CType(idRow, Integer)).Cells("RES_VALUE").ReadOnly = True

                    DataGridView1.Rows(CType(idRow, Integer)).Cells("ROP_ALIAS").ReadOnly = True

                ElseIf cbOperator.ROP_HASOPERAND = "Y" Then
                    DataGridView1.Rows(CType(idRow, Integer)).Cells("RAT_ALIAS").ReadOnly = False

                    DataGridView1.Rows(CType(idRow, Integer)).Cells("RES_VALUE").ReadOnly = False

                    DataGridView1.Rows(CType(idRow, Integer)).Cells("ROP_ALIAS").ReadOnly = False
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Applies a chosen operand type; an RAT_ID of 0 is ignored. Both the value and operand cells
    ''' are locked first, then exactly one is reopened by the constant flag.
    ''' </summary>
    Private Sub CmbOperandTypes_SelectedValueChanged(sender As Object, e As EventArgs)

        Dim cbOperandType As TMT_RESTRICTION_OPERANDTYPES

        Dim idRow As Int64

        If FlatLoad Then

            cbOperandType = CmbOperandTypes.SelectedItem

            If cbOperandType IsNot Nothing AndAlso cbOperandType.RAT_ID <> 0 Then

                idRow = DataGridView1.CurrentCell.RowIndex


                DataGridView1.Rows(CType(idRow, Integer)).Cells("RAT_ALIAS").Value = cbOperandType.RAT_ALIAS
                DataGridView1.Rows(CType(idRow, Integer)).Cells("RES_OPERANDTYPE_ID").Value = cbOperandType.RAT_ID
                DataGridView1.Rows(CType(idRow, Integer)).Cells("RAT_IS_CONSTANT").Value = cbOperandType.RAT_IS_CONSTANT

                DataGridView1.Rows(CType(idRow, Integer)).Cells("ROP_ALIAS").ReadOnly = True

                DataGridView1.Rows(CType(idRow, Integer)).Cells("RES_VALUE").ReadOnly = True

                ' Example: a type with RAT_IS_CONSTANT "Y" reopens RES_VALUE and clears the
                ' operand to "" and 0. A type with "N" reopens ROP_ALIAS and clears RES_VALUE, so
                ' a row never keeps both a constant value and an operand.
                If DataGridView1.Rows(CType(idRow, Integer)).Cells("RAT_IS_CONSTANT").Value = "Y" Then
                    DataGridView1.Rows(CType(idRow, Integer)).Cells("RES_VALUE").ReadOnly = False

                    DataGridView1.Rows(CType(idRow, Integer)).Cells("ROP_ALIAS").Value = ""
                    DataGridView1.Rows(CType(idRow, Integer)).Cells("RES_OPERAND_ID").Value = 0L

                ElseIf DataGridView1.Rows(CType(idRow, Integer)).Cells("RAT_IS_CONSTANT").Value = "N" Then

                    DataGridView1.Rows(CType(idRow, Integer)).Cells("ROP_ALIAS").ReadOnly = False

                    DataGridView1.Rows(CType(idRow, Integer)).Cells("RES_VALUE").Value = ""

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies the chosen operand's alias and id into the current row on every selection change.
    ''' </summary>
    Private Sub CmbOperands_SelectedValueChanged(sender As Object, e As EventArgs)

        Dim cbOperand As TMT_RESTRICTION_OPERANDS

        Dim idRow As Int64

        If FlatLoad Then

            cbOperand = CmbOperands.SelectedItem

            If cbOperand IsNot Nothing Then

                idRow = DataGridView1.CurrentCell.RowIndex

                DataGridView1.Rows(CType(idRow, Integer)).Cells("ROP_ALIAS").Value = cbOperand.ROP_ALIAS
                DataGridView1.Rows(CType(idRow, Integer)).Cells("RES_OPERAND_ID").Value = cbOperand.ROP_ID

            End If
        End If

    End Sub

    ''' <summary>
    ''' Commits a pending edit as soon as the current cell becomes dirty, so the new value reaches
    ''' the cell at once instead of when focus leaves it.
    ''' </summary>
    Private Sub DataGridView1_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) _
        Handles DataGridView1.CurrentCellDirtyStateChanged
        If DataGridView1.IsCurrentCellDirty Then
            DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub


    ''' <summary>
    ''' Only ever shows the buttons; when DataGridView2 is empty their visibility is left unchanged.
    ''' </summary>
    Private Sub ShowUpDownBtns()
        If DataGridView2.Rows.Count > 0 Then
            BtnUp.Visible = True
            BtnDown.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Adds a sort criterion for an attribute chosen in a search dialog and stores it immediately.
    ''' </summary>
    Private Sub BtnAddCriteria_Click(sender As Object, e As EventArgs) Handles BtnAddCriteria.Click
        Try
            Dim findForm As New FindTmtRestrictionSortCriteriaForm(ctx, CmbTaskTypes.SelectedValue)
            Dim obj As VMT_RESTRICTION_OBJECTS_VO1
            Dim id As Int64
            Dim add As Boolean
            ' This form's ShowDialog returns the chosen object. DialogResult is read before
            ' Dispose because the form is not used afterwards.
            obj = findForm.ShowDialog()
            Dim dialogOk As Boolean = (findForm.DialogResult = DialogResult.OK)
            findForm.Dispose()
            If dialogOk Then
                Cursor = Cursors.WaitCursor
                ' hSortCriteria is keyed by attribute id, so an attribute already in the list is
                ' silently skipped.
                If Not hSortCriteria.Contains(obj.RSA_ID) Then
                    add = False
                    ' If a stored criterion already exists for this rule and attribute, its id is
                    ' reused and it is updated. Otherwise a new id is drawn from GetUID and the
                    ' record is created.
                    Dim crit As TMT_RESTRICTION_SORTCRITERIA = TmtRestrictionSortCriteriaDao.GetByRuleAndAttribute(Me.o.RUL_ID, obj.RSA_ID)
                    If crit Is Nothing Then
                        add = True
                        id = TmtRestrictionSortCriteriaDao.GetUID()
                    Else
                        id = crit.RSC_ID
                    End If
                    Dim ruleCrit As New TMT_RESTRICTION_SORTCRITERIA
                    ruleCrit.RSC_ID = id
                    ruleCrit.RSC_RULE_ID = Me.oRule.RUL_ID
                    ruleCrit.RSC_ATTRIBUTE_ID = obj.RSA_ID
                    ' New criteria go to the end in ascending order, e.g. with 3 rows shown the
                    ' new one gets RSC_ORDEN 4.
                    ruleCrit.RSC_ORDEN = DataGridView2.Rows.Count + 1
                    ruleCrit.RSC_DELETED = "N"
                    ruleCrit.RSC_SORT_TYPE = "A"

                    ' The grid row object copies the stored fields and adds the object and
                    ' attribute aliases and state taken from the dialog result.
                    Dim ob As VMT_REST_SORTCRITERIA_VO1
                    ob = New VMT_REST_SORTCRITERIA_VO1
                    ob.RSC_ID = ruleCrit.RSC_ID
                    ob.RSC_RULE_ID = ruleCrit.RSC_RULE_ID
                    ob.RSC_ATTRIBUTE_ID = ruleCrit.RSC_ATTRIBUTE_ID
                    ob.RSO_ALIAS = obj.RSO_ALIAS
                    ob.RSA_ALIAS = obj.RSA_ALIAS
                    ob.RSA_STATE = obj.RSA_STATE
                    ob.RSC_ORDEN = ruleCrit.RSC_ORDEN
                    ob.RSC_DELETED = ruleCrit.RSC_DELETED
                    ob.RSC_SORT_TYPE = ruleCrit.RSC_SORT_TYPE

                    SortCriterias.Add(ob)
                    hSortCriteria.Add(ob.RSC_ATTRIBUTE_ID, ob)

                    If add Then
                        TmtRestrictionSortCriteriaDao.Create(ruleCrit, ctx.UserName)
                    Else
                        TmtRestrictionSortCriteriaDao.Update(ruleCrit, ctx.UserName)
                    End If
                    ' Rebinding to a fresh array snapshot makes the grid show the updated list.
                    DataGridView2.DataSource = SortCriterias.ToArray
                    ShowUpDownBtns()

                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)


        Finally
            ' Restores the cursor whether the add succeeded or failed.
            Cursor = Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' Deletes the selected sort criterion, stores the deletion, then closes the gap in the order
    ''' numbers.
    ''' </summary>
    Private Sub BtnDelCriteria_Click(sender As Object, e As EventArgs) Handles BtnDelCriteria.Click

        If DataGridView2.SelectedRows.Count > 0 Then

            Dim sc As VMT_REST_SORTCRITERIA_VO1 = Nothing

            ' Finds the criterion by the selected row's RSC_ID; if several match, the last one
            ' wins.
            For i = 0 To SortCriterias.Count - 1
                If SortCriterias(i).RSC_ID = DataGridView2.SelectedRows(0).Cells("RSC_ID").Value Then
                    sc = SortCriterias(i)
                End If
            Next

            ' Removing the attribute key lets the same attribute be added again later.
            hSortCriteria.Remove(sc.RSC_ATTRIBUTE_ID)
            TmtRestrictionSortCriteriaDao.Delete(sc.RSC_ID, Me.ctx.UserName)

            SortCriterias.Remove(sc)

            ' Each remaining criterion placed after the deleted one is looked up through the
            ' context by its RSC_ID. Its order is lowered by one and sent to Update as a new
            ' object copied from its fields.
            For Each crit As VMT_REST_SORTCRITERIA_VO1 In SortCriterias
                ' Example: with orders 1, 2, 3, 4 and order 2 deleted, 3 becomes 2 and 4 becomes
                ' 3, keeping the sequence continuous.
                If crit.RSC_ORDEN > sc.RSC_ORDEN Then
                    crit.RSC_ORDEN = crit.RSC_ORDEN - 1
                    Dim RuleSort As TMT_RESTRICTION_SORTCRITERIA = Me.Context.TMT_RESTRICTION_SORTCRITERIA.Find(
                                        crit.RSC_ID)

                    RuleSort.RSC_ORDEN = crit.RSC_ORDEN
                    Dim ruleSort2 As TMT_RESTRICTION_SORTCRITERIA = New TMT_RESTRICTION_SORTCRITERIA
                    ruleSort2.RSC_ID = RuleSort.RSC_ID
                    ruleSort2.RSC_RULE_ID = RuleSort.RSC_RULE_ID
                    ruleSort2.RSC_ATTRIBUTE_ID = RuleSort.RSC_ATTRIBUTE_ID
                    ruleSort2.RSC_ORDEN = RuleSort.RSC_ORDEN
                    ruleSort2.RSC_DELETED = RuleSort.RSC_DELETED
                    ruleSort2.RSC_SORT_TYPE = RuleSort.RSC_SORT_TYPE

                    TmtRestrictionSortCriteriaDao.Update(ruleSort2, Me.ctx.UserName)
                End If
            Next

            ' The grid is rebound to a new snapshot and its custom style is applied again after
            ' the rebind.
            DataGridView2.DataSource = SortCriterias.ToArray()
            DataGridView2.Refresh()

            ApplyCustomStyleDG2()

        End If
    End Sub

End Class
