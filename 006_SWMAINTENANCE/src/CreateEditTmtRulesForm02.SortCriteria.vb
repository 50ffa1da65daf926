' Manages the sort criteria of the rule being edited and shows or hides the quantity-function tab
' for the chosen task type. The up and down buttons and cell edits change RSC_ORDEN values shown
' in DataGridView2, save them through TmtRestrictionSortCriteriaDao, and rebind the grid with
' OrderDgv. A second grid, CCLDatagridControlRulesSortCriteria, draws its rows from
' RuleSortCriterias, while hRuleSortCriteria indexes the same items by attribute ID. Add, edit and
' delete change these and save through TmtRuleSortCriteriaDao, and add and delete then redraw the
' grid with LoadDatos. Tabs_Selecting sets boolSelectingRulesSortCriteria and the grid's Cargando
' flag, and Tabs_SelectedIndexChanged acts on them and then clears them.
Imports SW_MTCE_OBJECTS.tmt
Imports PrivaTo
Imports TorreVo
Imports TorreVo.Controls
Imports SW_MTCE_OBJECTS.tmt.enums
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports System.Data.Entity

Partial Public Class CreateEditTmtRulesForm02
  Inherits System.Windows.Forms.Form
  Implements CCLIDatagridControl

  ''' <summary>
  ''' Moves the selected criterion up one place by swapping its RSC_ORDEN with the row above, saving
  ''' both rows and reselecting the moved row. It relies on the rows being shown in order 1..n, so
  ''' index rn-1 holds order RSC_ORDEN-1. Example: the row at index 2 with order 3 becomes order 2,
  ''' and the row at index 1 goes from 2 to 3.
  ''' </summary>
  Private Sub BtnUp_Click(sender As Object, e As EventArgs) Handles BtnUp.Click

    If DataGridView2.SelectedRows.Count > 0 Then
      Dim orow As VMT_REST_SORTCRITERIA_VO1 = DirectCast(DataGridView2.SelectedRows(0).DataBoundItem, VMT_REST_SORTCRITERIA_VO1)
      Dim rn As Integer = DataGridView2.SelectedRows(0).Index
      Dim pr As VMT_REST_SORTCRITERIA_VO1

      ' The guard checks the order value, not the row index. A row with order 1 is already first
      ' and does not move.
      If orow.RSC_ORDEN > 1 Then
        pr = DirectCast(DataGridView2.Rows(rn - 1).DataBoundItem, VMT_REST_SORTCRITERIA_VO1)
        orow.RSC_ORDEN = orow.RSC_ORDEN - 1
        pr.RSC_ORDEN = pr.RSC_ORDEN + 1

        ' update order
        Dim selected As New TMT_RESTRICTION_SORTCRITERIA
        Dim previus As New TMT_RESTRICTION_SORTCRITERIA
        With selected
          .RSC_ID = orow.RSC_ID
          .RSC_RULE_ID = orow.RSC_RULE_ID
          .RSC_ATTRIBUTE_ID = orow.RSC_ATTRIBUTE_ID
          .RSC_ORDEN = orow.RSC_ORDEN
        End With
        ' Only ID, rule, attribute and order are copied, so any other field of the saved entity
        ' keeps the value a new TMT_RESTRICTION_SORTCRITERIA starts with.
        TmtRestrictionSortCriteriaDao.Update(selected, ctx.UserName)

        ' previus
        With previus
          .RSC_ID = pr.RSC_ID
          .RSC_RULE_ID = pr.RSC_RULE_ID
          .RSC_ATTRIBUTE_ID = pr.RSC_ATTRIBUTE_ID
          .RSC_ORDEN = pr.RSC_ORDEN
        End With
        TmtRestrictionSortCriteriaDao.Update(previus, ctx.UserName)

        ' OrderDgv re-sorts the bound array by the new orders, so the two rows trade places on
        ' screen. Selecting index rn-1 afterwards then lands on the moved row.
        DataGridView2.DataSource = OrderDgv()

        DataGridView2.Invalidate()
        DataGridView2.Refresh()
        DataGridView2.Rows(rn - 1).Selected = True
      End If
    End If
  End Sub

  ''' <summary>
  ''' Mirrors BtnUp_Click and swaps orders with the row below. Example with 4 rows: the row at index
  ''' 2 with order 3 becomes 4, and the row at index 3 becomes 3.
  ''' </summary>
  Private Sub BtnDown_Click(sender As Object, e As EventArgs) Handles BtnDown.Click

    If DataGridView2.SelectedRows.Count > 0 Then
      Dim orow As VMT_REST_SORTCRITERIA_VO1 = DirectCast(DataGridView2.SelectedRows(0).DataBoundItem, VMT_REST_SORTCRITERIA_VO1)
      Dim rn As Integer = DataGridView2.SelectedRows(0).Index
      Dim nx As VMT_REST_SORTCRITERIA_VO1

      ' Comparing the order with the row count stops the last row, whose order equals the count,
      ' from moving past the end.
      If orow.RSC_ORDEN < DataGridView2.Rows.Count Then
        nx = DirectCast(DataGridView2.Rows(rn + 1).DataBoundItem, VMT_REST_SORTCRITERIA_VO1)
        orow.RSC_ORDEN = orow.RSC_ORDEN + 1
        nx.RSC_ORDEN = nx.RSC_ORDEN - 1

        ' update order
        Dim selected As New TMT_RESTRICTION_SORTCRITERIA
        Dim previus As New TMT_RESTRICTION_SORTCRITERIA
        With selected
          .RSC_ID = orow.RSC_ID
          .RSC_RULE_ID = orow.RSC_RULE_ID
          .RSC_ATTRIBUTE_ID = orow.RSC_ATTRIBUTE_ID
          .RSC_ORDEN = orow.RSC_ORDEN
        End With
        TmtRestrictionSortCriteriaDao.Update(selected, ctx.UserName)

        ' previus
        With previus
          .RSC_ID = nx.RSC_ID
          .RSC_RULE_ID = nx.RSC_RULE_ID
          .RSC_ATTRIBUTE_ID = nx.RSC_ATTRIBUTE_ID
          .RSC_ORDEN = nx.RSC_ORDEN
        End With
        TmtRestrictionSortCriteriaDao.Update(previus, ctx.UserName)

        DataGridView2.DataSource = OrderDgv()

        DataGridView2.Invalidate()
        DataGridView2.Refresh()
        DataGridView2.Rows(rn + 1).Selected = True
      End If

    End If
  End Sub

  ''' <summary>
  ''' Commits the edit as soon as a cell turns dirty, so CellValueChanged fires at once for a combo
  ''' or check cell instead of waiting until the cell is left.
  ''' </summary>
  Private Sub DataGridView2_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles DataGridView2.CurrentCellDirtyStateChanged
    If DataGridView2.IsCurrentCellDirty Then
      DataGridView2.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End If
  End Sub

  ''' <summary>
  ''' Acts only while FlatLoad is set. It saves order and sort type read from the row's cells, and
  ''' takes the rule ID from oRule rather than from the row.
  ''' </summary>
  Private Sub DataGridView2_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellValueChanged
    If FlatLoad Then
      Dim rn As Integer = e.RowIndex
      Dim cn As Integer = e.ColumnIndex
      Dim cl As String = DataGridView2.Columns(cn).Name

      Select Case cl
        ' Matches against the column's Name, so the case applies only when the column was named
        ' with this resource text.
        Case Util.GetResxMessage("TmtRestrictionSortCriteriaOrderLbl")
          Dim orow As VMT_REST_SORTCRITERIA_VO1 = DirectCast(DataGridView2.Rows(rn).DataBoundItem, VMT_REST_SORTCRITERIA_VO1)

          Dim selected As New TMT_RESTRICTION_SORTCRITERIA
          With selected
            .RSC_ID = orow.RSC_ID
            .RSC_RULE_ID = oRule.RUL_ID
            .RSC_ATTRIBUTE_ID = orow.RSC_ATTRIBUTE_ID
            .RSC_DELETED = orow.RSC_DELETED
            .RSC_ORDEN = DataGridView2.Rows(rn).Cells("RSC_ORDEN").Value
            .RSC_SORT_TYPE = DataGridView2.Rows(rn).Cells("RSC_SORT_TYPE").Value
          End With
          TmtRestrictionSortCriteriaDao.Update(selected, ctx.UserName)
      End Select
    End If
  End Sub


  ''' <summary>
  ''' Exchange sort in ascending RSC_ORDEN, O(n²), done in place on the array bound to the grid and
  ''' then returned. Example: orders [2,1,3] swap at i=0, j=1 to give [1,2,3]. An empty array comes
  ''' back unchanged.
  ''' </summary>
  Private Function OrderDgv() As VMT_REST_SORTCRITERIA_VO1()

    Dim list As VMT_REST_SORTCRITERIA_VO1() = DirectCast(DataGridView2.DataSource, VMT_REST_SORTCRITERIA_VO1())

    For i As Integer = 0 To list.Count - 1
      For j As Integer = i + 1 To list.Count - 1
        If list(j).RSC_ORDEN < list(i).RSC_ORDEN Then
          Dim temp As VMT_REST_SORTCRITERIA_VO1 = list(i)
          list(i) = list(j)
          list(j) = temp
        End If
      Next
    Next
    Return list
  End Function

  Private Sub CmbSortCriteriaOrder_SelectedValueChanged(sender As Object, e As EventArgs)
    If FlatLoad Then
      ' Copies the chosen item's display text into ROP_ALIAS and its value into RES_OPERAND_ID of
      ' DataGridView1's current row. Nothing happens when no item is selected.
      Dim oItem As ComboBoxItem = DirectCast(CmbSortCriteriaOrder.SelectedItem, ComboBoxItem)
      If Not oItem Is Nothing Then
        Dim intRowIndex As Long = DataGridView1.CurrentCell.RowIndex
        DataGridView1.Rows(intRowIndex).Cells("ROP_ALIAS").Value = oItem.DisplayMember
        DataGridView1.Rows(intRowIndex).Cells("RES_OPERAND_ID").Value = oItem.ValueMember
      End If
    End If
  End Sub


  Private Sub CmbTaskTypes_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbTaskTypes.SelectedValueChanged
    Try
      ' Skipped while boolCargando is set, so filling the combo does not rebuild the tab. Errors
      ' here only reach the debug output.
      If Not boolCargando Then
        InitTaskTypes()
      End If
    Catch ex As Exception
      Debug.WriteLine(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Uses the selected task type to decide whether tpDetalle is shown, and stores the result in
  ''' boolQuantityFunctions for the rest of the form.
  ''' </summary>
  Private Sub InitTaskTypes()
    Try

      Dim longSelectedTaskTypeId As Long = CmbTaskTypes.SelectedValue

      boolQuantityFunctions = QuantityFunctionsTaskTypesCodes.Contains(longSelectedTaskTypeId)

      If boolQuantityFunctions Then
        ' Adds the page only when it is missing, so repeated changes of task type never add it
        ' twice.
        If Not TabControl1.Controls.Contains(tpDetalle) Then
          TabControl1.Controls.Add(tpDetalle)
        End If
        ' Reloads the quantity functions for this task type, then restores the function saved on o
        ' when it has one.
        CmbQuantityFunction.DataSource = TmtRuleQuantityFunctionsDao.GetCList(longSelectedTaskTypeId)
        If o.RUL_QTY_FUNCTION_ID IsNot Nothing Then
          CmbQuantityFunction.SelectedValue = o.RUL_QTY_FUNCTION_ID
        End If

        'BEGIN TMT_QTY_FUNCTION_FOR_PICKING
        LblQuantityFunction.Visible = QuantityFunctionsTaskTypesCodes.Contains(longSelectedTaskTypeId)
        CmbQuantityFunction.Visible = QuantityFunctionsTaskTypesCodes.Contains(longSelectedTaskTypeId)
        ' The picking controls get their visibility only inside this branch. A task type outside
        ' QuantityFunctionsTaskTypesCodes leaves them as they were.
        LblPickLablType.Visible = PickingOptionsTaskTypesCodes.Contains(longSelectedTaskTypeId)
        CmbPickLablType.Visible = PickingOptionsTaskTypesCodes.Contains(longSelectedTaskTypeId)
        LblTaskByOrder.Visible = PickingOptionsTaskTypesCodes.Contains(longSelectedTaskTypeId)
        ChkTaskByOrder.Visible = PickingOptionsTaskTypesCodes.Contains(longSelectedTaskTypeId)
        LblPickByOrder.Visible = PickingOptionsTaskTypesCodes.Contains(longSelectedTaskTypeId)
        ChkPickByOrder.Visible = PickingOptionsTaskTypesCodes.Contains(longSelectedTaskTypeId)
        'END TMT_QTY_FUNCTION_FOR_PICKING

      Else
        ' Setting Parent to Nothing detaches the page from its tab control without destroying it,
        ' so the branch above can add it back later.
        tpDetalle.Parent = Nothing
      End If
    Catch ex As Exception
      Throw ex
    End Try
  End Sub

  Public Sub LoadBotonesPersonalizados() Implements CCLIDatagridControl.LoadBotonesPersonalizados
    Try
    Catch ex As Exception
      Throw ex
    End Try
  End Sub

  ''' <summary>
  ''' Registers the columns of the criteria grid. Their names must match the DataRow fields read by
  ''' the edit and delete handlers, such as RLS_ID, RLS_ORDEN, RLS_SORT_TYPE and RLS_ATTRIBUTE_ID.
  ''' </summary>
  Public Sub LoadColumnas() Implements CCLIDatagridControl.LoadColumnas
    Try
      CCLDatagridControlRulesSortCriteria.AgregarColumnas("RLS_ID", "RLS_ID", True, GetType(System.Int64), TorreVo.Controls.TipoCampoDataGridView.TextBox, False, False, True, TorreVo.Controls.TipoOrden.Ninguno, False, True)
      CCLDatagridControlRulesSortCriteria.AgregarColumnas("RLS_RULE_ID", "RLS_RULE_ID", True, GetType(System.Int64), TorreVo.Controls.TipoCampoDataGridView.TextBox, False, False, True, TorreVo.Controls.TipoOrden.Ninguno, False, True)
      CCLDatagridControlRulesSortCriteria.AgregarColumnas("RLS_ATTRIBUTE_ID", "RLS_ATTRIBUTE_ID", True, GetType(System.Int64), TorreVo.Controls.TipoCampoDataGridView.TextBox, False, False, True, TorreVo.Controls.TipoOrden.Ninguno, False, True)
      CCLDatagridControlRulesSortCriteria.AgregarColumnas("RLS_DELETED", "RLS_DELETED", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.TextBox, False, False, True, TorreVo.Controls.TipoOrden.Ninguno, False, True)

      CCLDatagridControlRulesSortCriteria.AgregarColumnas("RSA_NAME", "RSA_NAME", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.TextBox, False, False, True, TorreVo.Controls.TipoOrden.Ninguno, False, True)
      CCLDatagridControlRulesSortCriteria.AgregarColumnas("RSA_DESCRIPTION", "RSA_DESCRIPTION", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.TextBox, False, False, True, TorreVo.Controls.TipoOrden.Ninguno, False, True)
      CCLDatagridControlRulesSortCriteria.AgregarColumnas("RSA_DELETED", "RSA_DELETED", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.TextBox, False, False, True, TorreVo.Controls.TipoOrden.Ninguno, False, True)

      CCLDatagridControlRulesSortCriteria.AgregarColumnas("RSO_ID", "RSO_ID", True, GetType(System.Int64), TorreVo.Controls.TipoCampoDataGridView.TextBox, False, False, True, TorreVo.Controls.TipoOrden.Ninguno, False, True)
      CCLDatagridControlRulesSortCriteria.AgregarColumnas("RSO_TASK_TYPE_ID", "RSO_TASK_TYPE_ID", True, GetType(System.Int64), TorreVo.Controls.TipoCampoDataGridView.TextBox, False, False, True, TorreVo.Controls.TipoOrden.Ninguno, False, True)
      CCLDatagridControlRulesSortCriteria.AgregarColumnas("RSO_NAME", "RSO_NAME", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.TextBox, False, False, True, TorreVo.Controls.TipoOrden.Ninguno, False, True)
      CCLDatagridControlRulesSortCriteria.AgregarColumnas("RSO_DESCRIPTION", "RSO_DESCRIPTION", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.TextBox, False, False, True, TorreVo.Controls.TipoOrden.Ninguno, False, True)
      CCLDatagridControlRulesSortCriteria.AgregarColumnas("RSO_STATE", "RSO_STATE", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.TextBox, False, False, True, TorreVo.Controls.TipoOrden.Ninguno, False, True)
      CCLDatagridControlRulesSortCriteria.AgregarColumnas("RSO_DELETED", "RSO_DELETED", True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.TextBox, False, False, True, TorreVo.Controls.TipoOrden.Ninguno, False, True)

      ' RLS_ORDEN is the only column registered with TipoOrden.Ascendente. The add handler
      ' computes its next value from this column.
      CCLDatagridControlRulesSortCriteria.AgregarColumnas("RLS_ORDEN", Util.GetResxMessage("TmtRestrictionSortCriteriaOrdenLbl"), True, GetType(System.Int64), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Ascendente, False, True)
      CCLDatagridControlRulesSortCriteria.AgregarColumnas("RSO_ALIAS", Util.GetResxMessage("TmtRestrictionObjectLbl"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Ninguno, False, False, 140)
      CCLDatagridControlRulesSortCriteria.AgregarColumnas("RSA_ALIAS", Util.GetResxMessage("TmtRestrictionAttributeLbl"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Ninguno, False, False, 120)
      CCLDatagridControlRulesSortCriteria.AgregarColumnas("RSA_STATE", Util.GetResxMessage("TmtRestrictionAttributeStateLbl"), True, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.TextBox, True, True, True, TorreVo.Controls.TipoOrden.Ninguno, False, False, 80)

      ' RLS_SORT_TYPE is the only combo column. Its items come from SortCriteriasOrder in
      ' LoadDetalleColumnasTipoComboBox, storing ValueMember and showing DisplayMember.
      CCLDatagridControlRulesSortCriteria.AgregarColumnas("RLS_SORT_TYPE", Util.GetResxMessage("TmtRestrictionSortCriteriaOrderLbl"), False, GetType(System.String), TorreVo.Controls.TipoCampoDataGridView.Combobox, False, True, False, TorreVo.Controls.TipoOrden.Ninguno, True, False, 110)

    Catch ex As Exception
      Throw ex
    End Try
  End Sub

  ''' <summary>
  ''' Rebinds the grid to the whole RuleSortCriterias list and its count. Initialize is not read
  ''' here.
  ''' </summary>
  Public Sub LoadDatos(Initialize As Boolean) Implements CCLIDatagridControl.LoadDatos
    Try
      CCLDatagridControlRulesSortCriteria.DataSource(RuleSortCriterias, RuleSortCriterias.Count)
    Catch ex As Exception
      Throw ex
    End Try
  End Sub

  Public Sub LoadDetalleColumnasTipoComboBox() Implements CCLIDatagridControl.LoadDetalleColumnasTipoComboBox
    Try
      CCLDatagridControlRulesSortCriteria.AgregarDetalleColumnasTipoComboBox(SortCriteriasOrder, "RLS_SORT_TYPE", "ValueMember", "DisplayMember")
    Catch ex As Exception
      Throw ex
    End Try
  End Sub

  Private Sub Tabs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tabs.SelectedIndexChanged
    Try
      ' Loads the grid only after Tabs_Selecting has flagged the sort-criteria tab, then clears
      ' the flag so later tab changes skip the reload.
      If boolSelectingRulesSortCriteria Then

        LoadDatos(True)

        boolSelectingRulesSortCriteria = False

      End If

    Catch ex As Exception
      CCLUtilidades.ShowError(ex.Message)
    Finally

      ' Runs in Finally, so the Cargando flag set in Tabs_Selecting is cleared even when loading
      ' fails.
      CCLDatagridControlRulesSortCriteria.CCLDataGridView.Cargando = False

    End Try
  End Sub

  Private Sub Tabs_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles Tabs.Selecting
    ' While changeTab is True every tab change is cancelled. The delete handler sets it back to
    ' False.
    e.Cancel = changeTab

    Select Case e.TabPage.Name
      Case Is = "TabRuleSortCriteria"
        boolSelectingRulesSortCriteria = True
        CCLDatagridControlRulesSortCriteria.CCLDataGridView.Cargando = True
    End Select
  End Sub

  ''' <summary>
  ''' Opens the finder for the current task type and adds the chosen attribute as a new criterion at
  ''' the end of the list. It is sorted ascending ("A") and marked not deleted.
  ''' </summary>
  Private Sub CCLDatagridControlRulesSortCriteria_CCLAgregarClick(sender As Object, e As EventArgs) Handles CCLDatagridControlRulesSortCriteria.CCLAgregarClick

    Try

      Dim form As New FindTmtRestrictionSortCriteriaForm(ctx, CmbTaskTypes.SelectedValue)
      Dim vo As VMT_RESTRICTION_OBJECTS_VO1
      Dim id As Long
      Dim insertTmtRuleSortCriteria As Boolean
      vo = form.ShowDialog
      Dim dialogOk As Boolean = (form.DialogResult = DialogResult.OK)
      ' The form is disposed only after its dialog result has been read. vo was already returned
      ' by ShowDialog.
      form.Dispose()

      If dialogOk Then
        Me.Cursor = Cursors.WaitCursor


        ' hRuleSortCriteria is keyed by attribute ID, so an attribute already in the rule is
        ' silently ignored.
        If Not hRuleSortCriteria.Contains(vo.RSA_ID) Then

          insertTmtRuleSortCriteria = False
          Dim oTmtRuleSortCriteria As TMT_RULE_SORTCRITERIA = TmtRuleSortCriteriaDao.GetByRuleAndAttribute(o.RUL_ID, vo.RSA_ID)

          ' A stored row for this rule and attribute keeps its RLS_ID and is updated. Otherwise a
          ' fresh UID is taken and the row is created.
          If oTmtRuleSortCriteria Is Nothing Then
            insertTmtRuleSortCriteria = True
            id = TmtRuleSortCriteriaDao.GetUID()
          Else
            id = oTmtRuleSortCriteria.RLS_ID
          End If


          Dim mirlsc As New TMT_RULE_SORTCRITERIA

          With mirlsc

            .RLS_ID = id
            .RLS_RULE_ID = oRule.RUL_ID
            .RLS_ATTRIBUTE_ID = vo.RSA_ID
            ' The next order is the largest RLS_ORDEN in the grid's DataTable plus one. Compute
            ' returns DBNull on an empty table, so the first criterion gets 1. Example: orders 1,
            ' 2 and 3 give 4.
            .RLS_ORDEN = IIf(DirectCast(CCLDatagridControlRulesSortCriteria.CCLDatos.Datos, DataTable).Compute("max(RLS_ORDEN)", "") Is DBNull.Value, 0, DirectCast(CCLDatagridControlRulesSortCriteria.CCLDatos.Datos, DataTable).Compute("max(RLS_ORDEN)", "")) + 1
            .RLS_DELETED = "N"
            .RLS_SORT_TYPE = "A"

          End With


          ' The view object carries the finder's aliases and state, so the grid can show names
          ' without reading them back from the database.
          Dim vo1 As New VMT_RULE_SORTCRITERIA_VO1

          With vo1

            .RLS_ID = mirlsc.RLS_ID
            .RLS_RULE_ID = mirlsc.RLS_RULE_ID
            .RLS_ATTRIBUTE_ID = mirlsc.RLS_ATTRIBUTE_ID
            .RSO_ALIAS = vo.RSO_ALIAS
            .RSA_ALIAS = vo.RSA_ALIAS
            .RSA_STATE = vo.RSA_STATE
            .RLS_ORDEN = mirlsc.RLS_ORDEN
            .RLS_SORT_TYPE = mirlsc.RLS_SORT_TYPE

          End With

          ' The list and the index are updated before the save, and LoadDatos then redraws the
          ' grid from the list.
          RuleSortCriterias.Add(vo1)
          hRuleSortCriteria.Add(vo1.RLS_ATTRIBUTE_ID, vo1)

          If insertTmtRuleSortCriteria Then
            TmtRuleSortCriteriaDao.Create(mirlsc, ctx.UserName)
          Else
            TmtRuleSortCriteriaDao.Update(mirlsc, ctx.UserName)
          End If

          LoadDatos(True)

        End If

      End If

    Catch ex As Exception
      CCLUtilidades.ShowError(ex)
    Finally
      Me.Cursor = Cursors.Default
    End Try

  End Sub

  ''' <summary>
  ''' Rebuilds the whole criterion from the edited DataRow and saves it, forcing RLS_DELETED to "N"
  ''' and taking the rule ID from oRule. Errors are shown rather than passed on.
  ''' </summary>
  Private Sub CCLDatagridControlRulesSortCriteria_CCLCeldaModificada(Row As DataRow, sender As Object, e As DataGridViewCellEventArgs, RowState As DataRowState, NombreColumna As String, TipoAccesoDatos As TorreVo.CCLDatagridControl.TipoDeAccesoADatos, ByRef CeldaConError As Boolean, ByRef MensajeError As String) Handles CCLDatagridControlRulesSortCriteria.CCLCeldaModificada
    Try
      Dim id As Long = Row("RLS_ID")
      Dim oOldRuleSortCriteria As New TMT_RULE_SORTCRITERIA
      With oOldRuleSortCriteria
        .RLS_ID = id
        .RLS_RULE_ID = oRule.RUL_ID
        .RLS_ORDEN = Row("RLS_ORDEN")
        .RLS_SORT_TYPE = Row("RLS_SORT_TYPE")
        .RLS_ATTRIBUTE_ID = Row("RLS_ATTRIBUTE_ID")
        .RLS_DELETED = "N"
      End With


      Dim vo1 As New VMT_RULE_SORTCRITERIA_VO1

      With vo1

        .RLS_ID = oOldRuleSortCriteria.RLS_ID
        .RLS_RULE_ID = oOldRuleSortCriteria.RLS_RULE_ID
        .RLS_SORT_TYPE = oOldRuleSortCriteria.RLS_SORT_TYPE
        .RLS_ORDEN = oOldRuleSortCriteria.RLS_ORDEN
        .RLS_ATTRIBUTE_ID = oOldRuleSortCriteria.RLS_ATTRIBUTE_ID

      End With

      TmtRuleSortCriteriaDao.Update(oOldRuleSortCriteria, ctx.UserName)

    Catch ex As Exception
      CCLUtilidades.ShowError(ex)
    End Try

  End Sub

  Private Sub CCLDatagridControlRulesSortCriteria_CCLEliminarFila(Row As DataRow, CurrentCell As DataGridViewCell) Handles CCLDatagridControlRulesSortCriteria.CCLEliminarFila
    Try
      ' Nothing is changed unless the user confirms with Yes.
      If MessageBox.Show(Util.GetResxMessage("TmtQueryMaterialMasterDeleteUomsConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

        ' Clearing changeTab lets Tabs_Selecting accept tab changes again.
        changeTab = False

        If Not Row Is Nothing Then
          Dim rowIndex As Integer

          Dim mivo As VMT_RULE_SORTCRITERIA_VO1 = Nothing

          ' Linear search by RLS_ID. If several items match, the last one found is removed from
          ' the list.
          For i As Integer = 0 To RuleSortCriterias.Count - 1
            If RuleSortCriterias.Item(i).RLS_ID = Row("RLS_ID") Then
              mivo = RuleSortCriterias.Item(i)
            End If
          Next

          rowIndex = CurrentCell.RowIndex

          ' Removing the attribute key lets the same attribute be added again through the add
          ' handler.
          hRuleSortCriteria.Remove(Row("RLS_ATTRIBUTE_ID"))
          TmtRuleSortCriteriaDao.Delete(Row("RLS_ID"), ctx.UserName)

          RuleSortCriterias.Remove(mivo)

          ' Every remaining criterion placed after the deleted one has its RLS_ORDEN lowered by
          ' one and saved. Its sort type is taken from the stored entity, since a sort type
          ' changed in the grid is saved there and not in RuleSortCriterias.
          Dim deletedOrden As Long = Row("RLS_ORDEN")

          ' Closes the gap left by the deletion. Example: with orders 1 to 4, deleting order 2
          ' turns 3 into 2 and 4 into 3, while order 1 is untouched.
          For Each mirlsc As VMT_RULE_SORTCRITERIA_VO1 In RuleSortCriterias
            If mirlsc.RLS_ORDEN > deletedOrden Then
              mirlsc.RLS_ORDEN = mirlsc.RLS_ORDEN - 1

              Dim rlsc As New TMT_RULE_SORTCRITERIA

              With rlsc
                .RLS_ID = mirlsc.RLS_ID
                .RLS_RULE_ID = mirlsc.RLS_RULE_ID
                .RLS_ATTRIBUTE_ID = mirlsc.RLS_ATTRIBUTE_ID
                .RLS_ORDEN = mirlsc.RLS_ORDEN
                .RLS_DELETED = "N"
                .RLS_SORT_TYPE = Context.TMT_RULE_SORTCRITERIA.Find(mirlsc.RLS_ID).RLS_SORT_TYPE
              End With

              TmtRuleSortCriteriaDao.Update(rlsc, ctx.UserName)
            End If
          Next

          ' Rebinds the grid to the updated list so the renumbered orders are shown.
          LoadDatos(True)

        End If
      End If

    Catch ex As Exception
      CCLUtilidades.ShowError(ex.Message)
    End Try
  End Sub

End Class
