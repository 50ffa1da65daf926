' Lets the user create or edit a rule made of header fields, an ordered list of restriction rows
' in DataGridView1 and a list of sort criteria in DataGridView2. On Load the form disables saving
' and starts a background worker that fetches lookup lists through DAOs sharing one
' MaintenanceContext; its completion handler binds the combos and, in Edit mode, fills both grids
' from the stored rule, then sets FlatLoad so later combo and grid events are treated as user
' changes. Restriction cells cascade: the chosen object, attribute, operator and operand type in
' turn decide which later cells are editable and which lists they offer. Restriction rows are
' written by Save only after ValidateForm passes, while deleted rows are sent to the DAO at once;
' sort criteria are created, reordered and deleted through the DAO as each button is clicked.
Imports System.ComponentModel

Imports PrivaTo
Imports SW_MTCE_OBJECTS
Imports FensaLia

''' <summary>
''' One instance serves one rule in one mode, fixed at construction; the grids, the combos and the
''' fields below are filled in a set order by the constructor, the background worker and LoadData.
''' </summary>
Public Class CreateEditTmtRulesForm

    ''' <summary>
    ''' Supplies the owner, depot and user name; the user name is passed to every DAO write.
    ''' </summary>
    Private ctx As SecurityContext
    Private Context As MaintenanceContext
    Private Action As Util.ActionForm                            'Accion a realizar (Crear, Editar)
    ''' <summary>
    ''' False until RunWorkerCompleted has finished binding; CmbTaskTypes and DataGridView2 change
    ''' handlers check it, so values set while loading do not reload the grid or write sort
    ''' criteria.
    ''' </summary>
    Private FlatLoad As Boolean

    Private TmtStatesDao As TmtStatesDao
    Private TmtRulesDao As TmtRulesDao
    Private TmtTaskTypesDao As TmtTaskTypesDao

    Private TmtRestrictionsDao As TmtRestrictionsDao
    Private TmtRestrictionConjuctionsDao As TmtRestrictionConjuctionsDao
    Private TmtRestrictionObjectsDao As TmtRestrictionObjectsDao
    Private TmtRestrictionAttributesDao As TmtRestrictionAttributesDao
    Private TmtRestrictionOperatorsDao As TmtRestrictionOperatorsDao
    Private TmtRestrictionOperandTypesDao As TmtRestrictionOperandTypesDao
    Private TmtRestrictionOperandsDao As TmtRestrictionOperandsDao
    Private TmtRestrictionSortCriteriaDao As TmtRestrictionSortCriteriaDao

    ''' <summary>
    ''' Working list behind DataGridView2; created empty by the worker, filled by LoadData and
    ''' BtnAddCriteria, and re-sorted by RSC_ORDEN before each rebind that uses it.
    ''' </summary>
    Private SortCriterias As List(Of VMT_REST_SORTCRITERIA_VO1)

    Public o As VMT_RULES_VO1                                     'Objeto a Procesar
    ''' <summary>
    ''' Header entity that Save fills from the controls; its RUL_ID is also the rule id stamped on
    ''' sort criteria rows.
    ''' </summary>
    Public oRule As TMT_RULES
    Private oRestrictions As TMT_RESTRICTIONS
    Private lRestrictions As List(Of TMT_RESTRICTIONS)

    ''' <summary>
    ''' Backing list for DataGridView1. The grid is bound to l.ToArray, so every add or remove here
    ''' is followed by a rebind to make the grid show it.
    ''' </summary>
    Private l As New List(Of TMT_RESTRICTIONS)

#Region "Constructors"
    ''' <summary>
    ''' Edit mode expects _o to carry the rule to show; Create ignores it and starts from an empty
    ''' view object whose id is assigned later by the worker.
    ''' </summary>
    Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, Optional _o As VMT_RULES_VO1 = Nothing)

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        ctx = _ctx
        Me.Action = Action

        ' Runs after InitializeComponent because it writes the text of controls that
        ' InitializeComponent creates.
        SetResources()

        'CONTEXT
        Context = New MaintenanceContext

        'DAO
        Me.TmtStatesDao = New TmtStatesDao(Context)
        Me.TmtRulesDao = New TmtRulesDao(Context)
        Me.TmtTaskTypesDao = New TmtTaskTypesDao(Context)

        Me.TmtRestrictionsDao = New TmtRestrictionsDao(Context)
        Me.TmtRestrictionConjuctionsDao = New TmtRestrictionConjuctionsDao(Context)
        Me.TmtRestrictionObjectsDao = New TmtRestrictionObjectsDao(Context)
        Me.TmtRestrictionAttributesDao = New TmtRestrictionAttributesDao(Context)
        Me.TmtRestrictionOperatorsDao = New TmtRestrictionOperatorsDao(Context)
        Me.TmtRestrictionOperandTypesDao = New TmtRestrictionOperandTypesDao(Context)
        Me.TmtRestrictionOperandsDao = New TmtRestrictionOperandsDao(Context)
        Me.TmtRestrictionSortCriteriaDao = New TmtRestrictionSortCriteriaDao(Context)

        'DTO
        oRestrictions = New TMT_RESTRICTIONS
        lRestrictions = New List(Of TMT_RESTRICTIONS)
        ' The field initializer already created a list; this resets it, and LoadDgV clears it
        ' again whenever the task type changes.
        l = New List(Of TMT_RESTRICTIONS)
        FlatLoad = False


        'ITEMS
        oRule = New TMT_RULES


        'VALUES
        Select Case Action
            ' In Create the view object is new, so RUL_ID is unset until BackgroundWorker1_DoWork
            ' asks the DAO for one.
            Case Util.ActionForm.Create
                o = New VMT_RULES_VO1
            Case Util.ActionForm.Edit
                o = _o
        End Select
    End Sub
#End Region

#Region "Helpers"

    ''' <summary>
    ''' Builds the restriction grid's visible columns. It first hides every column the binding
    ''' generated, then lets Util show and style the chosen ones; the combo columns take their item
    ''' lists from fields, so RestrictionObjects must already be loaded (LoadDgV does that just
    ''' before calling here).
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()
        Dim BackColor As Color
        Dim Enabled As Boolean

        ' Hide All Columns
        For Each column As DataGridViewColumn In DataGridView1.Columns
            column.Visible = False
        Next

        'Settings
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect


        'Load View Controls
        Enabled = True
        ' In Edit mode the columns from the attribute onward get False for this flag, in Create
        ' they get True; the sequence, conjunction, group-L and object columns always get False.
        ' BackColor is never assigned, so its default Color value is passed.
        If Action = Util.ActionForm.Edit Then Enabled = False

        'Control of Columns visibles
        Util.ApplyCustomStyleDColumn(DataGridView1, "RES_SEQUENCE", Util.GetResxMessage("TmtRestrictionSequenceLbl"), 30, 1, False, BackColor, False, False)
        ' Each combo column is created with the localized label as its name and the RES_ field as
        ' its bound property; other methods find these columns by that same label text, while cell
        ' values are read through the field names.
        Util.IncludeComboBoxColumn(DataGridView1, RestrictionConjuctions, Util.GetResxMessage("TmtRestrictionConjuctionNameLbl"), "RES_CONJUCTION_ID", Util.GetResxMessage("TmtRestrictionConjuctionNameLbl"), "RSC_ALIAS", "RSC_ID", 60, 2, False)
        Util.ApplyCustomStyleDColumn(DataGridView1, "RES_GROUP_L", Util.GetResxMessage("TmtRestrictionGroupLLbl"), 20, 3, False, BackColor, False, False)
        Util.IncludeComboBoxColumn(DataGridView1, RestrictionObjects, Util.GetResxMessage("TmtRestrictionObjectLbl"), "RES_OBJECT_ID", Util.GetResxMessage("TmtRestrictionObjectLbl"), "RSO_ALIAS", "RSO_ID", 140, 4, False)
        Util.IncludeComboBoxColumn(DataGridView1, RestrictionAttributes, Util.GetResxMessage("TmtRestrictionAttributeLbl"), "RES_ATTRIBUTE_ID", Util.GetResxMessage("TmtRestrictionAttributeLbl"), "RSA_ALIAS", "RSA_ID", 110, 5, Enabled)
        Util.IncludeComboBoxColumn(DataGridView1, RestrictionOperators, Util.GetResxMessage("TmtRestrictionOperatorsLbl"), "RES_OPERATOR_ID", Util.GetResxMessage("TmtRestrictionOperatorsLbl"), "ROP_ALIAS", "ROP_ID", 110, 6, Enabled)
        Util.IncludeComboBoxColumn(DataGridView1, RestrictionOperandTypes, Util.GetResxMessage("TmtRestrictionOperandTypesLbl"), "RES_OPERANDTYPE_ID", Util.GetResxMessage("TmtRestrictionOperandTypesLbl"), "RAT_ALIAS", "RAT_ID", 110, 7, Enabled)
        Util.ApplyCustomStyleDColumn(DataGridView1, "RES_VALUE", Util.GetResxMessage("TmtRestrictionValueLbl"), 80, 10, Enabled, BackColor, False, False)
        Util.IncludeComboBoxColumn(DataGridView1, RestrictionOperands, Util.GetResxMessage("TmtRestrictionOperandsLbl"), "RES_OPERAND_ID", Util.GetResxMessage("TmtRestrictionOperandsLbl"), "ROP_ALIAS", "ROP_ID", 100, 9, Enabled)
        Util.ApplyCustomStyleDColumn(DataGridView1, "RES_GROUP_R", Util.GetResxMessage("TmtRestrictionGroupRLbl"), 20, 10, Enabled, BackColor, False, False)


    End Sub

    ''' <summary>
    ''' Same pattern as ApplyCustomStyleDG1 for the sort criteria grid: hide everything, then show
    ''' order, object alias, attribute alias, attribute state and a sort-type combo.
    ''' </summary>
    Private Sub ApplyCustomStyleDG2()
        Dim BackColor As Color
        Dim Enabled As Boolean

        ' Hide All Columns
        For Each column As DataGridViewColumn In DataGridView2.Columns
            column.Visible = False
        Next

        'Settings
        Enabled = True
        If Action = Util.ActionForm.Edit Then Enabled = False

        'Load View Controls
        Util.ApplyCustomStyleDColumn(DataGridView2, "RSC_ORDEN", Util.GetResxMessage("TmtRestrictionSortCriteriaOrdenLbl"), 90, 1, True, BackColor, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView2, "RSO_ALIAS", Util.GetResxMessage("TmtRestrictionObjectLbl"), 90, 2, True, BackColor, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView2, "RSA_ALIAS", Util.GetResxMessage("TmtRestrictionAttributeLbl"), 100, 3, True, BackColor, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView2, "RSA_STATE", Util.GetResxMessage("TmtRestrictionAttributeStateLbl"), 80, 4, True, BackColor, False, False)
        ' Sort-type combo lists SortCriteriasOrder items, showing DESCRIPTION and storing CODE
        ' into RSC_SORT_TYPE; its label is also the name DataGridView2_CellValueChanged matches
        ' on.
        Util.IncludeComboBoxColumn(DataGridView2, SortCriteriasOrder, Util.GetResxMessage("TmtRestrictionSortCriteriaOrderLbl"), "RSC_SORT_TYPE", Util.GetResxMessage("TmtRestrictionSortCriteriaOrderLbl"), "DESCRIPTION", "CODE", 110, 5, False)


    End Sub

#End Region


#Region "BackGroundWorket"
    ''' <summary>
    ''' Runs the lookup queries off the UI thread so the form can paint while they load.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New BackgroundWorker

    ''' <summary>
    ''' RunWorkerAsync throws if the worker is already running, so a second call while busy is
    ''' simply ignored.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Lookup lists below are filled by the worker and read by the grid and combo setup on the UI
    ''' thread after it completes.
    ''' </summary>
    Private StateTypes As List(Of ComboItemDto)
    Private TaskTypes As List(Of TMT_TASK_TYPES)


    Private RestrictionConjuctions As List(Of TMT_RESTRICTION_CONJUCTIONS)
    Private RestrictionObjects As List(Of TMT_RESTRICTION_OBJECTS)
    ''' <summary>
    ''' These start as empty lists and are replaced wholesale by the worker; the operator list is
    ''' also reused as the full operator choice list when a row's object or attribute changes.
    ''' </summary>
    Private RestrictionAttributes As New List(Of TMT_RESTRICTION_ATTRIBUTES)
    Private RestrictionOperators As New List(Of TMT_RESTRICTION_OPERATORS)
    Private RestrictionOperandTypes As New List(Of TMT_RESTRICTION_OPERANDTYPES)
    Private RestrictionOperands As New List(Of TMT_RESTRICTION_OPERANDS)

    Private SortCriteriasOrder As New List(Of ComboBoxItem)

    ''' <summary>
    ''' Keyed by attribute id, valued by the sort criteria view object; BtnAddCriteria checks it so
    ''' the same attribute cannot appear twice, and Hashtable.Add would throw on a repeated key.
    ''' </summary>
    Private hSortCriteria As New Hashtable

    ''' <summary>
    ''' Runs on a worker thread, so it only fills fields; controls are bound in RunWorkerCompleted
    ''' on the UI thread. Exceptions reach RunWorkerCompleted through e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Order matters only for the Create branch: the rule id must exist before anything else
        ' refers to o.RUL_ID.
        Try
            If Action = Util.ActionForm.Create Then
                ' A new rule takes its id from the DAO here, before saving, so the number label
                ' can show it and new restriction and sort criteria rows can reference it before
                ' the rule itself is stored.
                o.RUL_ID = TmtRulesDao.GetUID
                oRule.RUL_ID = o.RUL_ID
            End If
            ' Recreated on every run, so LoadData and BtnAddCriteria always add into a fresh list.
            SortCriterias = New List(Of VMT_REST_SORTCRITERIA_VO1)
            StateTypes = TmtStatesDao.GetTlyStateTypes
            TaskTypes = TmtTaskTypesDao.GetByCList(Nothing)

            RestrictionConjuctions = TmtRestrictionConjuctionsDao.GetCList()
            ' Attributes, operand types and operands are fetched with 0 here; the lists actually
            ' offered in a row are fetched per row in DataGridView1_EditingControlShowing from
            ' that row's object, attribute data type or operand type.
            RestrictionAttributes = Me.TmtRestrictionAttributesDao.GetCList(0)
            RestrictionOperators = Me.TmtRestrictionOperatorsDao.GetCList()
            RestrictionOperandTypes = Me.TmtRestrictionOperandTypesDao.GetCList(0)
            RestrictionOperands = Me.TmtRestrictionOperandsDao.GetCList(0)
            ' Items for the sort-type combo column in DataGridView2.
            SortCriteriasOrder = Me.TmtRestrictionSortCriteriaDao.GetSorting
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so all control binding happens here; FlatLoad is still False
    ''' throughout, so the CmbTaskTypes change fired by the binding only hides the restriction
    ''' buttons.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then
                ' A worker failure arrives in e.Error; rewrapping it keeps the original exception
                ' as the inner one.
                Throw New Exception(e.Error.Message, e.Error)
            End If
            'Load View
            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            ' Selecting index 0 raises SelectedIndexChanged; with FlatLoad False the handler hides
            ' the restriction buttons, which stay hidden in Create until the user picks a task
            ' type.
            CmbState.SelectedIndex = 0

            CmbTaskTypes.DataSource = TaskTypes.ToArray
            CmbTaskTypes.DisplayMember = "TTT_NAME"
            CmbTaskTypes.ValueMember = "TTT_ID"
            CmbTaskTypes.SelectedIndex = 0

            'LOAD GRID 2 
            DataGridView2.DataSource = New List(Of VMT_REST_SORTCRITERIA_VO1)
            ApplyCustomStyleDG2()

            ' LoadData sets CmbTaskTypes.SelectedValue, which also fires SelectedIndexChanged;
            ' since FlatLoad is still False the stored restrictions are not cleared by it.
            If Action = Util.ActionForm.Edit Then
                LoadData()
            Else
                LblNumberValue.Text = o.RUL_ID
            End If
        Catch ex As Exception
            Throw
        Finally
            ' Runs even when loading failed, so the save button is re-enabled and the wait cursor
            ' from Load is reset in every case.
            BtnSave.Enabled = True
            Me.Cursor = Cursors.Default

            ' From here on, task type changes and sort type edits are handled as user actions.
            FlatLoad = True
            CmbTaskTypes.Focus()

        End Try
    End Sub
#End Region

#Region "Form Methods"
    ''' <summary>
    ''' Appends an empty restriction to the backing list and rebinds; the grid itself does not add
    ''' rows, so this is the only way a new restriction row appears.
    ''' </summary>
    Private Sub AddRowDgv()

        Dim oRestrictions = New TMT_RESTRICTIONS

        l.Add(oRestrictions)

        DataGridView1.DataSource = l.ToArray
    End Sub

    ''' <summary>
    ''' Edit-mode fill. It sets the header controls, then LoadDgV resets the restriction grid for
    ''' the stored task type, and only after that the stored restrictions and sort criteria are
    ''' loaded.
    ''' </summary>
    Private Sub LoadData()
        oRule.RUL_ID = o.RUL_ID
        LblNumberValue.Text = o.RUL_ID
        CmbTaskTypes.SelectedValue = o.RUL_TASK_TYPE_ID
        TxtName.Text = o.RUL_NAME
        TxtDescription.Text = o.RUL_DESCRIPTION
        CmbState.SelectedValue = o.RUL_STATE

        ' Must come before the loop below: LoadDgV clears l and loads RestrictionObjects for the
        ' selected task type, which the object combo column needs.
        LoadDgV()

        For Each x In TmtRestrictionsDao.GetByRuleId(oRule.RUL_ID)
            l.Add(x)
        Next
        DataGridView1.DataSource = l.ToArray

        For Each y In TmtRestrictionSortCriteriaDao.GetByRuleId(oRule.RUL_ID)
            ' Registering each stored attribute in hSortCriteria makes BtnAddCriteria refuse to
            ' add it again.
            hSortCriteria.Add(y.RSC_ATTRIBUTE_ID, y)
            SortCriterias.Add(y)

        Next

        ' ShowUpDownBtns only makes the move buttons visible; with no stored criteria they keep
        ' whatever visibility the designer gave them.
        DataGridView2.DataSource = SortCriterias.ToArray
        ShowUpDownBtns()

    End Sub

    ''' <summary>
    ''' Sets every caption from the resource file; called from the constructor, before Load runs.
    ''' </summary>
    Private Sub SetResources()
        Name = Util.GetResxMessage("TmtRulesNameFrm")

        BtnSave.Text = Util.GetResxMessage("AppSaveBtn")
        BtnClose.Text = Util.GetResxMessage("AppCloseBtn")

        GrpGeneralData.Text = Util.GetResxMessage("TmtRulesGeneralDataGrp")
        LblNumber.Text = Util.GetResxMessage("TmtRulesNumberLbl")
        LblOwner.Text = Util.GetResxMessage("TmtOwnerNameLbl")
        LblDepot.Text = Util.GetResxMessage("TmtDepotNameLbl")

        LblType.Text = Util.GetResxMessage("TmtRuleTypeNameLbl")
        LblName.Text = Util.GetResxMessage("TmtRulesNameLbl")
        LblDescription.Text = Util.GetResxMessage("TmtRulesDescriptionLbl")
        LblState.Text = Util.GetResxMessage("TmtRulesStateLbl")

        TabRestrictions.Text = Util.GetResxMessage("TmtRulesRestrictionsTab")
        BtnAddRow.Text = Util.GetResxMessage("TmtRulesRestrictionsAddRowTab")
        BtnDelRow.Text = Util.GetResxMessage("TmtRulesRestrictionsDelRowTab")

        TabSortCriteria.Text = Util.GetResxMessage("TmtRulesSortCriteriaTab")
        BtnAddCriteria.Text = Util.GetResxMessage("TmtRulesSortCriteriaAddRowTab")
        BtnDelCriteria.Text = Util.GetResxMessage("TmtRulesSortCriteriaDelRowTab")
        BtnUp.Text = Util.GetResxMessage("TmtRulesSortCriteriaUpRowTab")
        BtnDown.Text = Util.GetResxMessage("TmtRulesSortCriteriaDownRowTab")

        LblPathMenu.Text = Util.GetResxMessage("TmtRulesPathMenuLbl")

    End Sub

    ''' <summary>
    ''' Fills the owner and depot labels and chooses the create or edit title; it uses only ctx and
    ''' Action, so it can run while the worker is still loading.
    ''' </summary>
    Private Sub LoadValuesForms()
        Try
            LblOwnerValue.Text = ctx.Owner.OWN_NAME
            LblDepotValue.Text = ctx.Depot.DPT_NAME
            Select Case Action
                Case Util.ActionForm.Create
                    Me.Text = Util.GetResxMessage("TmtRulesTitleCreateLbl")
                    LblTitle.Text = Util.GetResxMessage("TmtRulesTitleCreateLbl")
                Case Util.ActionForm.Edit
                    Me.Text = Util.GetResxMessage("TmtRulesTitleEditLbl")
                    LblTitle.Text = Util.GetResxMessage("TmtRulesTitleEditLbl")
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Saving is disabled and the cursor set to wait until RunWorkerCompleted restores both.
    ''' </summary>
    Private Sub CreateEditTmtRulesForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            BtnSave.Enabled = False
            ' Returns at once; the rest of Load runs while the worker queries in the background.
            StartWorker1()

            LoadValuesForms()
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region


#Region "Form Control Events"
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnAddRow_Click(sender As Object, e As EventArgs) Handles BtnAddRow.Click
        AddRowDgv()
    End Sub

    ''' <summary>
    ''' The add and delete buttons for both restrictions and sort criteria are shown or hidden
    ''' together.
    ''' </summary>
    Private Sub ShowRestrictionsBtns(Value As Boolean)
        BtnAddRow.Visible = Value
        BtnDelRow.Visible = Value
        BtnAddCriteria.Visible = Value
        BtnDelCriteria.Visible = Value
    End Sub

    ''' <summary>
    ''' Resets the restriction grid for the currently selected task type: reloads the object list
    ''' for that type, empties the grid and l, then rebuilds the columns so the object combo uses
    ''' the new list.
    ''' </summary>
    Private Sub LoadDgV()
        ShowRestrictionsBtns(True)
        ' The object list depends on the task type, so it is fetched here rather than by the
        ' worker.
        RestrictionObjects = Me.TmtRestrictionObjectsDao.GetCList(CmbTaskTypes.SelectedValue)

        DataGridView1.DataSource = New List(Of TMT_RESTRICTIONS)
        l.Clear()
        ' Column setup comes last because the object combo column is built from RestrictionObjects
        ' loaded just above.
        ApplyCustomStyleDG1()

    End Sub

    ''' <summary>
    ''' Removes from the database each restriction shown in the grid that already has an id; rows
    ''' with RES_ID 0 exist only in l and disappear when LoadDgV clears it.
    ''' </summary>
    Private Sub DeletedRestrictions()
        Dim oRes As TMT_RESTRICTIONS

        For Each r As DataGridViewRow In DataGridView1.Rows
            oRes = CType(r.DataBoundItem, TMT_RESTRICTIONS)
            If Not oRes.RES_ID = 0 Then
                TmtRestrictionsDao.Delete(oRes.RES_ID, ctx.UserName)
            End If
        Next

    End Sub

    Private Sub CmbRuleTypes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTaskTypes.SelectedIndexChanged
        ' Reacts only after loading has finished and only to a real task type; a "0" value, or any
        ' change before FlatLoad, just hides the restriction buttons.
        If FlatLoad AndAlso CmbTaskTypes.SelectedValue <> "0" Then
            'Si hay filas cargadas, se pregunta si desea borrar las restricciones al cambiar el tipo.
            If DataGridView1.Rows.Count > 0 Then
                ' Changing the task type invalidates the rows' objects, so existing rows are
                ' deleted and the grid reset only on Yes; on No the grid rows are left as they
                ' are.
                If MessageBox.Show(Util.GetResxMessage("TmtRulesRuleTypesChangeAlert"), Util.GetResxMessage("TmtRulesMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    DeletedRestrictions()
                    LoadDgV()
                End If
            Else
                LoadDgV()
            End If
        Else
            ShowRestrictionsBtns(False)
        End If
    End Sub

    ''' <summary>
    ''' Deletes the first selected restriction row. A row that was already stored (RES_ID not 0) is
    ''' deleted in the database immediately, before and independently of Save.
    ''' </summary>
    Private Sub BtnDelRow_Click(sender As Object, e As EventArgs) Handles BtnDelRow.Click
        Dim oRes As TMT_RESTRICTIONS


        If DataGridView1.SelectedRows.Count > 0 Then
            If MessageBox.Show(Util.GetResxMessage("TmtRulesDelRestrictionAlert"), Util.GetResxMessage("TmtRulesMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then

                ' With FullRowSelect set in ApplyCustomStyleDG1, SelectedRows.Item(0) is a whole
                ' row, and DataBoundItem is the TMT_RESTRICTIONS object from l.
                oRes = DataGridView1.SelectedRows.Item(0).DataBoundItem
                If Not oRes.RES_ID = 0 Then
                    TmtRestrictionsDao.Delete(oRes.RES_ID, ctx.UserName)
                End If

                ' Removes the same object reference from l, then rebinds so the grid drops the
                ' row.
                l.Remove(oRes)
                DataGridView1.DataSource = l.ToArray
            Else
                Exit Sub
            End If
        End If
    End Sub


    ''' <summary>
    ''' Commits combo and text edits as soon as the cell becomes dirty, so CellValueChanged fires on
    ''' each choice instead of only when the cell loses focus, which keeps the cascade in
    ''' DataGridView1_CellValueChanged immediate.
    ''' </summary>
    Private Sub DataGridView1_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles DataGridView1.CurrentCellDirtyStateChanged
        If DataGridView1.IsCurrentCellDirty Then
            DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' After any cell edit, checks the row's grouping cells: left group may only be empty or "(",
    ''' right group only empty or ")". On a bad value it warns and writes the bracket into the cell
    ''' that was just edited.
    ''' </summary>
    Private Sub DataGridView1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        Dim EndEditCell As DataGridViewCell = DataGridView1.Rows.Item(e.RowIndex).Cells(e.ColumnIndex)

        If DataGridView1.Rows(e.RowIndex).Cells("RES_GROUP_L").Value <> "" AndAlso DataGridView1.Rows(e.RowIndex).Cells("RES_GROUP_L").Value <> "(" Then
            MessageBox.Show(Util.GetResxMessage("TmtRestrictionsGroupLDgvAlert"), Util.GetResxMessage("TmtRestrictionsMsgBoxNotValidAlert"), MessageBoxButtons.OK)
            DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "("
        End If

        If DataGridView1.Rows(e.RowIndex).Cells("RES_GROUP_R").Value <> "" AndAlso DataGridView1.Rows(e.RowIndex).Cells("RES_GROUP_R").Value <> ")" Then
            MessageBox.Show(Util.GetResxMessage("TmtRestrictionsGroupRDgvAlert"), Util.GetResxMessage("TmtRestrictionsMsgBoxNotValidAlert"), MessageBoxButtons.OK)
            DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ")"
        End If
    End Sub


    ''' <summary>
    ''' Having this handler suppresses the grid's default data error dialog; only the sequence
    ''' column shows its own message, other columns' conversion errors pass silently.
    ''' </summary>
    Private Sub DataGridView1_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        If DataGridView1.Columns(e.ColumnIndex).Name = "RES_SEQUENCE" Then
            MessageBox.Show(Util.GetResxMessage("TmtRestrictionsSequenceAlert"), Util.GetResxMessage("TmtRestrictionsMsgBoxNotValidAlert"), MessageBoxButtons.OK)
            ' Setting Cancel to False lets the grid leave the cell instead of keeping focus on the
            ' invalid value.
            e.Cancel = False
        End If


    End Sub

    ''' <summary>
    ''' Runs when a cell's editor opens and decides, from the row's earlier cells, whether that cell
    ''' may be edited and which list it offers. Lists that depend on another cell are fetched from
    ''' the DAO here, once per editor opening.
    ''' </summary>
    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        Dim Colum_ID As Integer
        Dim Row_Index As Integer
        Dim sAttributeID As String
        Dim sObjectID As String

        Dim sOperatorID As String

        Dim sTypeID As String
        Dim sOperandID As String
        Dim sGroupL As String

        Colum_ID = DataGridView1.CurrentCell.ColumnIndex
        Row_Index = DataGridView1.CurrentCell.RowIndex


        ' Values are read before the Try so each branch sees the row as it was when editing
        ' started; empty cells give Nothing, which the branches below check alongside "0".
        Dim sSequence As String = DataGridView1.Rows(Row_Index).Cells("RES_SEQUENCE").Value
        sObjectID = DataGridView1.Rows(Row_Index).Cells("RES_OBJECT_ID").Value
        sAttributeID = DataGridView1.Rows(Row_Index).Cells("RES_ATTRIBUTE_ID").Value

        sOperatorID = DataGridView1.Rows(Row_Index).Cells("RES_OPERATOR_ID").Value
        sTypeID = DataGridView1.Rows(Row_Index).Cells("RES_OPERANDTYPE_ID").Value
        sOperandID = DataGridView1.Rows(Row_Index).Cells("RES_OPERAND_ID").Value
        sGroupL = DataGridView1.Rows(Row_Index).Cells("RES_GROUP_L").Value


        Try
            ' Lookups below may hit the database, so the cursor signals the wait; Finally restores
            ' it even when an exception is caught and ignored.
            Me.Cursor = Cursors.WaitCursor

            ' The combo columns are named by their localized labels, so the current column is
            ' identified by comparing against these texts; the value column keeps its field name.
            Dim Object_ColID As String = Util.GetResxMessage("TmtRestrictionObjectLbl")
            Dim Attribute_ColID As String = Util.GetResxMessage("TmtRestrictionAttributeLbl")

            Dim Op_ColID As String = Util.GetResxMessage("TmtRestrictionOperatorsLbl")
            Dim Type_ColID As String = Util.GetResxMessage("TmtRestrictionOperandTypesLbl")
            Dim Operand_ColID As String = Util.GetResxMessage("TmtRestrictionOperandsLbl")
            Dim Value_ColID As String = "RES_VALUE"

            ' Object "0" means no object chosen, so the attribute cell is locked.
            If DataGridView1.Columns(Colum_ID).Name = Object_ColID Then
                If sObjectID = "0" Then
                    CType(DataGridView1(Attribute_ColID, Row_Index), DataGridViewComboBoxCell).ReadOnly = True
                End If
            End If

            ' Once an object is chosen, the attribute cell's own list is replaced with that
            ' object's attributes; other rows keep their lists, since DataSource is set on the
            ' single cell.
            If DataGridView1.Columns(Colum_ID).Name = Attribute_ColID Then
                If sObjectID = "0" Then
                    CType(DataGridView1(Attribute_ColID, Row_Index), DataGridViewComboBoxCell).ReadOnly = True
                Else
                    Dim Attributes As List(Of TMT_RESTRICTION_ATTRIBUTES) = Me.TmtRestrictionAttributesDao.GetCList(sObjectID)

                    CType(DataGridView1(Attribute_ColID, Row_Index), DataGridViewComboBoxCell).DataSource = Attributes.ToArray
                    CType(DataGridView1(Attribute_ColID, Row_Index), DataGridViewComboBoxCell).ReadOnly = False

                    Dim combo = TryCast(e.Control, ComboBox)
                    ' The grid reuses editing controls, so the handler is removed before being
                    ' added to avoid attaching it again on each opening.
                    RemoveHandler combo.DropDown, AddressOf Cmb_WhiteColor
                    AddHandler combo.DropDown, AddressOf Cmb_WhiteColor
                End If

            End If

            ' The operator cell can be edited only once an attribute is chosen; its list is set in
            ' CellValueChanged.
            If DataGridView1.Columns(Colum_ID).Name = Op_ColID Then
                If sAttributeID Is Nothing Or sAttributeID = "0" Then   'Attribute
                    'Operator
                    CType(DataGridView1(Op_ColID, Row_Index), DataGridViewComboBoxCell).ReadOnly = True
                Else
                    CType(DataGridView1(Op_ColID, Row_Index), DataGridViewComboBoxCell).ReadOnly = False
                End If

            End If

            ' Operand types depend on both earlier choices: the operator must take an operand
            ' (ROP_HASOPERAND "Y"), and the list is filtered by the attribute's RSA_DATA_TYPE_ID.
            If DataGridView1.Columns(Colum_ID).Name = Type_ColID Then
                If sAttributeID Is Nothing Or sAttributeID = "0" Then   'Attribute

                    'Type
                    CType(DataGridView1(Type_ColID, Row_Index), DataGridViewComboBoxCell).ReadOnly = True
                Else
                    Dim TOperator As TMT_RESTRICTION_OPERATORS = Me.TmtRestrictionOperatorsDao.GetById(DataGridView1.Rows(Row_Index).Cells("RES_OPERATOR_ID").Value)
                    Dim TAttribute As TMT_RESTRICTION_ATTRIBUTES = Me.TmtRestrictionAttributesDao.GetById(DataGridView1.Rows(Row_Index).Cells("RES_ATTRIBUTE_ID").Value)

                    If Not TOperator Is Nothing AndAlso TOperator.ROP_HASOPERAND = "Y" Then
                        Dim OperandTypes As List(Of TMT_RESTRICTION_OPERANDTYPES) = Me.TmtRestrictionOperandTypesDao.GetCList(TAttribute.RSA_DATA_TYPE_ID)
                        CType(DataGridView1(Type_ColID, Row_Index), DataGridViewComboBoxCell).DataSource = OperandTypes.ToArray
                        CType(DataGridView1(Type_ColID, Row_Index), DataGridViewComboBoxCell).ReadOnly = False
                        ' Selected is a Boolean property, so "0" converts to False and the cell is
                        ' left unselected.
                        CType(DataGridView1(Type_ColID, Row_Index), DataGridViewComboBoxCell).Selected = "0"

                        Dim combo = TryCast(e.Control, ComboBox)
                        RemoveHandler combo.DropDown, AddressOf Cmb_WhiteColor
                        AddHandler combo.DropDown, AddressOf Cmb_WhiteColor
                    Else                                                        'Type 
                        CType(DataGridView1(Type_ColID, Row_Index), DataGridViewComboBoxCell).ReadOnly = True
                    End If
                End If

            End If

            ' The operand combo applies only to non-constant operand types (RAT_IS_CONSTANT "N");
            ' its list comes from the chosen operand type.
            If DataGridView1.Columns(Colum_ID).Name = Operand_ColID Then
                If sTypeID Is Nothing Or sTypeID = "0" Then
                    'Operand
                    CType(DataGridView1(Operand_ColID, Row_Index), DataGridViewComboBoxCell).ReadOnly = True
                Else
                    Dim TType As TMT_RESTRICTION_OPERANDTYPES = Me.TmtRestrictionOperandTypesDao.GetById(DataGridView1.Rows(Row_Index).Cells("RES_OPERANDTYPE_ID").Value)
                    If TType.RAT_IS_CONSTANT = "N" Then
                        Dim Operands As List(Of TMT_RESTRICTION_OPERANDS) = Me.TmtRestrictionOperandsDao.GetCList(sTypeID)
                        CType(DataGridView1(Operand_ColID, Row_Index), DataGridViewComboBoxCell).DataSource = Operands.ToArray
                        CType(DataGridView1(Operand_ColID, Row_Index), DataGridViewComboBoxCell).ReadOnly = False

                        Dim combo = TryCast(e.Control, ComboBox)
                        RemoveHandler combo.DropDown, AddressOf Cmb_WhiteColor
                        AddHandler combo.DropDown, AddressOf Cmb_WhiteColor
                    Else
                        CType(DataGridView1(Operand_ColID, Row_Index), DataGridViewComboBoxCell).ReadOnly = True
                    End If
                End If

            End If


            ' The free-text value is editable only for a constant operand type (RAT_IS_CONSTANT
            ' "Y") under an operator that takes an operand; every other case locks it.
            If DataGridView1.Columns(Colum_ID).Name = Value_ColID Then
                If sTypeID Is Nothing Or sTypeID = "0" Then
                    'Value
                    DataGridView1.Rows(Row_Index).Cells("RES_VALUE").ReadOnly = True
                Else
                    Dim TType As TMT_RESTRICTION_OPERANDTYPES = Me.TmtRestrictionOperandTypesDao.GetById(DataGridView1.Rows(Row_Index).Cells("RES_OPERANDTYPE_ID").Value)
                    Dim TOperator As TMT_RESTRICTION_OPERATORS = Me.TmtRestrictionOperatorsDao.GetById(DataGridView1.Rows(Row_Index).Cells("RES_OPERATOR_ID").Value)

                    If TType.RAT_IS_CONSTANT = "Y" AndAlso Not TOperator Is Nothing AndAlso TOperator.ROP_HASOPERAND = "Y" Then
                        DataGridView1.Rows(Row_Index).Cells("RES_VALUE").ReadOnly = False
                    Else
                        DataGridView1.Rows(Row_Index).Cells("RES_VALUE").ReadOnly = True
                    End If
                End If
            End If

        Catch ex As Exception
        Finally
            ' Restored after any lookup failure as well, since the Catch above ignores errors.
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Attached to the DropDown of editing combos in DataGridView1_EditingControlShowing; paints
    ''' the editor's background white whenever its list opens.
    ''' </summary>
    Private Sub Cmb_WhiteColor(sender As Object, e As EventArgs)
        DirectCast(sender, DataGridViewComboBoxEditingControl).BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Locks every cell that depends on the given level of the cascade: 1 object, 2 attribute, 3
    ''' operator, 4 operand type. For example, level 2 locks operator, operand type, operand and
    ''' value but leaves the attribute cell editable so a new one can be picked.
    ''' </summary>
    Public Sub DisabledRow(RowIndex As Integer, Level As Long)
        Dim Column_AttributeID As String
        Dim Column_GroupL As String
        Dim Column_ObjectID As String

        Dim Column_OperatorID As String
        Dim Column_TypeID As String
        Dim Column_OperandID As String
        Dim Column_Value As String
        Dim Column_GroupR As String

        Try
            Column_GroupL = Util.GetResxMessage("TmtRestrictionGroupLLbl")
            Column_ObjectID = Util.GetResxMessage("TmtRestrictionObjectLbl")
            Column_AttributeID = Util.GetResxMessage("TmtRestrictionAttributeLbl")

            Column_OperatorID = Util.GetResxMessage("TmtRestrictionOperatorsLbl")
            Column_TypeID = Util.GetResxMessage("TmtRestrictionOperandTypesLbl")
            Column_OperandID = Util.GetResxMessage("TmtRestrictionOperandsLbl")
            Column_Value = Util.GetResxMessage("TmtRestrictionValueLbl")
            Column_GroupR = Util.GetResxMessage("TmtRestrictionGroupRLbl")

            ' Combo cells are found by localized column label, the value cell by field name; a
            ' failure such as a missing column is caught and ignored.
            Select Case Level
                Case 1  'Object
                    CType(DataGridView1(Column_AttributeID, RowIndex), DataGridViewComboBoxCell).ReadOnly = True
                    CType(DataGridView1(Column_TypeID, RowIndex), DataGridViewComboBoxCell).ReadOnly = True
                    CType(DataGridView1(Column_OperatorID, RowIndex), DataGridViewComboBoxCell).ReadOnly = True
                    CType(DataGridView1(Column_OperandID, RowIndex), DataGridViewComboBoxCell).ReadOnly = True
                    DataGridView1.Rows(RowIndex).Cells("RES_VALUE").ReadOnly = True
                Case 2  'Attribute
                    CType(DataGridView1(Column_OperatorID, RowIndex), DataGridViewComboBoxCell).ReadOnly = True
                    CType(DataGridView1(Column_TypeID, RowIndex), DataGridViewComboBoxCell).ReadOnly = True
                    CType(DataGridView1(Column_OperandID, RowIndex), DataGridViewComboBoxCell).ReadOnly = True
                    DataGridView1.Rows(RowIndex).Cells("RES_VALUE").ReadOnly = True
                Case 3  'Operator
                    CType(DataGridView1(Column_TypeID, RowIndex), DataGridViewComboBoxCell).ReadOnly = True
                    CType(DataGridView1(Column_OperandID, RowIndex), DataGridViewComboBoxCell).ReadOnly = True
                    DataGridView1.Rows(RowIndex).Cells("RES_VALUE").ReadOnly = True
                Case 4  'OperandTypes
                    CType(DataGridView1(Column_OperandID, RowIndex), DataGridViewComboBoxCell).ReadOnly = True
                    DataGridView1.Rows(RowIndex).Cells("RES_VALUE").ReadOnly = True
            End Select
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Drives the cascade after a cell value is committed (immediately, thanks to the dirty-state
    ''' handler). A change at one level clears or re-enables the cells after it; lists that depend
    ''' on the new choice are filled later when the editor opens.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        Dim CellState As String
        Dim Row_Index As Integer
        Dim Colum_ID As Integer
        Dim Colum_Name As String

        Dim Column_AttributeID As String
        Dim Column_GroupL As String
        Dim Column_ObjectID As String

        Dim Column_OperatorID As String
        Dim Column_TypeID As String
        Dim Column_OperandID As String
        Dim Column_Value As String
        Dim Column_GroupR As String

        Row_Index = e.RowIndex
        Colum_ID = e.ColumnIndex
        ' The column name is the localized label for combo columns, so the Select Case below
        ' compares against resource texts, not field names.
        Colum_Name = DataGridView1.Columns(Colum_ID).Name

        Column_GroupL = Util.GetResxMessage("TmtRestrictionGroupLLbl")
        Column_ObjectID = Util.GetResxMessage("TmtRestrictionObjectLbl")
        Column_AttributeID = Util.GetResxMessage("TmtRestrictionAttributeLbl")

        Column_OperatorID = Util.GetResxMessage("TmtRestrictionOperatorsLbl")
        Column_TypeID = Util.GetResxMessage("TmtRestrictionOperandTypesLbl")
        Column_OperandID = Util.GetResxMessage("TmtRestrictionOperandsLbl")
        Column_Value = Util.GetResxMessage("TmtRestrictionValueLbl")
        Column_GroupR = Util.GetResxMessage("TmtRestrictionGroupRLbl")


        ' Case branches are tried in order with plain string equality, so two labels resolving to
        ' the same text would send both columns to the first matching branch.
        Select Case Colum_Name
            Case Column_GroupL
                If DataGridView1.Rows(e.RowIndex).Cells("RES_GROUP_L").Value <> "" AndAlso DataGridView1.Rows(e.RowIndex).Cells("RES_GROUP_L").Value <> "(" Then
                    MessageBox.Show(Util.GetResxMessage("TmtRestrictionsGroupLDgvAlert"), Util.GetResxMessage("TmtRestrictionsMsgBoxNotValidAlert"), MessageBoxButtons.OK)
                    DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "("
                End If

            Case Column_ObjectID
                'Object
                Dim Object_ID As String = DataGridView1.Rows(Row_Index).Cells("RES_OBJECT_ID").Value

                ' A new object resets everything after it: attribute list emptied
                ' (EditingControlShowing refills it for this object) and value 0, operand type and
                ' operand lists emptied, operators restored to the full list, value text cleared.
                If Object_ID <> "0" Then
                    Dim Attributes As New List(Of TMT_RESTRICTION_ATTRIBUTES)

                    CType(DataGridView1(Column_AttributeID, Row_Index), DataGridViewComboBoxCell).DataSource = Attributes.ToArray
                    CType(DataGridView1(Column_AttributeID, Row_Index), DataGridViewComboBoxCell).ReadOnly = False
                    CType(DataGridView1(Column_AttributeID, Row_Index), DataGridViewComboBoxCell).Value = 0


                    Dim OperandTypes As New List(Of TMT_RESTRICTION_OPERANDTYPES)
                    CType(DataGridView1(Column_TypeID, Row_Index), DataGridViewComboBoxCell).DataSource = OperandTypes.ToArray

                    Dim Operands As New List(Of TMT_RESTRICTION_OPERANDS)
                    CType(DataGridView1(Column_OperandID, Row_Index), DataGridViewComboBoxCell).DataSource = Operands.ToArray

                    CType(DataGridView1(Column_OperatorID, Row_Index), DataGridViewComboBoxCell).DataSource = RestrictionOperators.ToArray
                    CType(DataGridView1(Column_OperatorID, Row_Index), DataGridViewComboBoxCell).Value = 0

                    DataGridView1.Rows(Row_Index).Cells("RES_VALUE").Value = ""

                Else
                    ' Object back to "0": lock all later cells of the row.
                    DisabledRow(Row_Index, 1)
                End If


            Case Column_AttributeID
                Dim Object_ID As String = DataGridView1.Rows(Row_Index).Cells("RES_OBJECT_ID").Value
                Dim Attribute_ID As String = DataGridView1.Rows(Row_Index).Cells("RES_ATTRIBUTE_ID").Value

                ' Choosing an attribute re-enables the operator cell with the full operator list
                ' and empties the operand list, since the operand depends on the operand type not
                ' yet chosen.
                If Attribute_ID <> "0" Then
                    'Atributo
                    CType(DataGridView1(Column_OperatorID, Row_Index), DataGridViewComboBoxCell).DataSource = RestrictionOperators.ToArray
                    CType(DataGridView1(Column_OperatorID, Row_Index), DataGridViewComboBoxCell).ReadOnly = False
                    CType(DataGridView1(Column_OperatorID, Row_Index), DataGridViewComboBoxCell).Selected = "0"

                    Dim Operand As New List(Of TMT_RESTRICTION_OPERANDS)
                    CType(DataGridView1(Column_OperandID, Row_Index), DataGridViewComboBoxCell).DataSource = Operand.ToArray
                    CType(DataGridView1(Column_OperandID, Row_Index), DataGridViewComboBoxCell).Selected = "0"

                    ' The operator id converts to Boolean: any non-zero id, for example 5, gives
                    ' True and re-enables the operand type cell with an empty list; 0 or empty
                    ' gives False and leaves it as is.
                    Dim active As Boolean = DataGridView1.Rows(Row_Index).Cells("RES_OPERATOR_ID").Value

                    If active Then
                        Dim OperandTypes As New List(Of TMT_RESTRICTION_OPERANDTYPES)
                        CType(DataGridView1(Column_TypeID, Row_Index), DataGridViewComboBoxCell).DataSource = OperandTypes.ToArray
                        CType(DataGridView1(Column_TypeID, Row_Index), DataGridViewComboBoxCell).ReadOnly = False
                    End If
                Else
                    DisabledRow(Row_Index, 2)

                End If

            ' An operator that takes an operand reopens the operand type cell with an empty list
            ' (filled by data type when the editor opens); one without an operand locks type,
            ' operand and value through level 3.
            Case Column_OperatorID
                Dim TOperator As TMT_RESTRICTION_OPERATORS = Me.TmtRestrictionOperatorsDao.GetById(DataGridView1.Rows(Row_Index).Cells("RES_OPERATOR_ID").Value)
                Dim TAttribute As TMT_RESTRICTION_ATTRIBUTES = Me.TmtRestrictionAttributesDao.GetById(DataGridView1.Rows(Row_Index).Cells("RES_ATTRIBUTE_ID").Value)

                If Not TOperator Is Nothing AndAlso TOperator.ROP_HASOPERAND = "Y" Then
                    Dim OperandTypes As New List(Of TMT_RESTRICTION_OPERANDTYPES)
                    CType(DataGridView1(Column_TypeID, Row_Index), DataGridViewComboBoxCell).DataSource = OperandTypes.ToArray
                    CType(DataGridView1(Column_TypeID, Row_Index), DataGridViewComboBoxCell).ReadOnly = False
                    CType(DataGridView1(Column_TypeID, Row_Index), DataGridViewComboBoxCell).Selected = "0"
                Else                                                        'Type 
                    DisabledRow(Row_Index, 3)
                End If

            ' A constant operand type enables the free-text value and empties the operand list; a
            ' non-constant one enables the operand combo and clears the value; no type found locks
            ' operand and value through level 4.
            Case Column_TypeID
                Dim TType As TMT_RESTRICTION_OPERANDTYPES = Me.TmtRestrictionOperandTypesDao.GetById(DataGridView1.Rows(Row_Index).Cells("RES_OPERANDTYPE_ID").Value)
                Dim TAttribute As TMT_RESTRICTION_ATTRIBUTES = Me.TmtRestrictionAttributesDao.GetById(DataGridView1.Rows(Row_Index).Cells("RES_ATTRIBUTE_ID").Value)

                If Not TType Is Nothing AndAlso TType.RAT_IS_CONSTANT = "Y" Then
                    Dim Operand As New List(Of TMT_RESTRICTION_OPERANDS)
                    CType(DataGridView1(Column_OperandID, Row_Index), DataGridViewComboBoxCell).DataSource = Operand.ToArray
                    DataGridView1.Rows(Row_Index).Cells("RES_VALUE").ReadOnly = False
                Else

                    If Not TType Is Nothing AndAlso TType.RAT_IS_CONSTANT = "N" Then
                        Dim Operand As New List(Of TMT_RESTRICTION_OPERANDS)
                        CType(DataGridView1(Column_OperandID, Row_Index), DataGridViewComboBoxCell).DataSource = Operand.ToArray
                        CType(DataGridView1(Column_OperandID, Row_Index), DataGridViewComboBoxCell).ReadOnly = False
                        CType(DataGridView1(Column_OperandID, Row_Index), DataGridViewComboBoxCell).Selected = "0"
                        DataGridView1.Rows(Row_Index).Cells("RES_VALUE").Value = ""
                    Else
                        DisabledRow(Row_Index, 4)
                    End If
                End If

            ' Picking an operand rebinds the row's operator cell to the full operator list; the
            ' operator value itself is not changed here.
            Case Column_OperandID

                CType(DataGridView1(Column_OperatorID, Row_Index), DataGridViewComboBoxCell).DataSource = RestrictionOperators.ToArray

            ' Value edits need no cascade.
            Case Column_Value
                Exit Sub

            ' Same left/right bracket rule as in DataGridView1_CellEndEdit, applied here to the
            ' right group when it changes.
            Case Column_GroupR
                If DataGridView1.Rows(e.RowIndex).Cells("RES_GROUP_R").Value <> "" AndAlso DataGridView1.Rows(e.RowIndex).Cells("RES_GROUP_R").Value <> ")" Then
                    MessageBox.Show(Util.GetResxMessage("TmtRestrictionsGroupRDgvAlert"), Util.GetResxMessage("TmtRestrictionsMsgBoxNotValidAlert"), MessageBoxButtons.OK)
                    DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ")"
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Checks the header fields and every restriction row, collecting all problems into one message
    ''' instead of stopping at the first; any exception also counts as invalid and is shown to the
    ''' user.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim isValid As Boolean = True
        Dim msg As String = ""
        Try
            Me.Cursor = Cursors.WaitCursor

            ' "0" is the unselected task type, the same value the type change handler treats as no
            ' choice.
            If CmbTaskTypes.SelectedValue = "0" Then
                msg += Util.GetResxMessage("TmtRulesTaskTypesAlert") + vbLf
                isValid = False
            End If

            If TxtName.Text.Trim = "" Then
                msg += Util.GetResxMessage("TmtRulesNameAlert") + vbLf
                isValid = False
            End If

            If TxtDescription.Text.Trim = "" Then
                msg += Util.GetResxMessage("TmtRulesDescriptionAlert") + vbLf
                isValid = False
            End If

            If CmbState.SelectedValue = "" Then
                msg += Util.GetResxMessage("TmtRulesStateAlert") + vbLf
                isValid = False
            End If

            ' Valida
            If DataGridView1.Rows.Count > 0 Then
                Dim oStat As TMT_RESTRICTION_OPERATORS

                ' Row problems are numbered from 1 in the message: the third grid row (index 2) is
                ' reported as "(3)".
                For Each r As DataGridViewRow In DataGridView1.Rows
                    ' Nothing or 0 both mean no sequence; under VB comparison an empty cell equals
                    ' 0 as well.
                    If r.Cells("RES_SEQUENCE").Value = Nothing Or r.Cells("RES_SEQUENCE").Value = 0 Then
                        msg += Util.GetResxMessage("TmtRulesDgvSequenceAlert") + "(" + CType(r.Index + 1, String) + ")" + vbLf
                        isValid = False
                    ElseIf r.Cells("RES_SEQUENCE").Value = 1 AndAlso (r.Cells("RES_CONJUCTION_ID").Value IsNot Nothing AndAlso r.Cells("RES_CONJUCTION_ID").Value <> 0) Then
                        msg += Util.GetResxMessage("TmtRulesDgvConjuctionAlert") + "(" + CType(r.Index + 1, String) + ")" + vbLf
                        isValid = False
                    End If

                    ' Checks follow the cascade order, so only the first missing link (object,
                    ' then attribute, then operator) is reported per row.
                    If r.Cells("RES_OBJECT_ID").Value = 0 Then
                        msg += Util.GetResxMessage("TmtRulesDgvObjectAlert") + "(" + CType(r.Index + 1, String) + ")" + vbLf
                        isValid = False
                    ElseIf r.Cells("RES_ATTRIBUTE_ID").Value = Nothing Or r.Cells("RES_ATTRIBUTE_ID").Value = 0 Then
                        msg += Util.GetResxMessage("TmtRulesDgvAttributeAlert") + "(" + CType(r.Index + 1, String) + ")" + vbLf
                        isValid = False
                    ElseIf r.Cells("RES_OPERATOR_ID").Value = Nothing Or r.Cells("RES_OPERATOR_ID").Value = 0 Then
                        msg += Util.GetResxMessage("TmtRulesDgvOperatorAlert") + "(" + CType(r.Index + 1, String) + ")" + vbLf
                        isValid = False
                    Else
                        ' The operator is looked up again to know whether it takes an operand;
                        ' only then are operand type and value or operand required.
                        oStat = TmtRestrictionOperatorsDao.GetById(r.Cells("RES_OPERATOR_ID").Value)
                        If oStat.ROP_HASOPERAND = "Y" Then
                            If r.Cells("RES_OPERANDTYPE_ID").Value = Nothing Or r.Cells("RES_OPERANDTYPE_ID").Value = 0 Then
                                msg += Util.GetResxMessage("TmtRulesDgvOperandTypeAlert") + "(" + CType(r.Index + 1, String) + ")" + vbLf
                                isValid = False
                            ElseIf r.Cells("RES_VALUE").Value = "" AndAlso (r.Cells("RES_OPERAND_ID").Value = Nothing Or r.Cells("RES_OPERAND_ID").Value = 0) Then
                                msg += Util.GetResxMessage("TmtRulesDgvValueAndOperandAlert") + "(" + CType(r.Index + 1, String) + ")" + vbLf
                                isValid = False
                            End If
                        End If
                    End If
                Next
            End If

            ' One message box lists every collected problem, one per line.
            If Not isValid Then
                MessageBox.Show(msg, Util.GetResxMessage("TmtRulesMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            isValid = False
            MessageBox.Show(ex.Message, Util.GetResxMessage("TmtRulesMsgBoxNotValidAlert"), MessageBoxButtons.OK)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        ValidateForm = isValid
    End Function

    ''' <summary>
    ''' Writes the header, then every grid row as a restriction, and finally calls SaveChanges on
    ''' the shared context. Exceptions are rethrown to BtnSave_Click.
    ''' </summary>
    Private Sub Save()
        Dim isCreate As Boolean
        Dim oRestrictions As TMT_RESTRICTIONS
        Try
            ' Header values are copied from the controls at save time; owner and depot always come
            ' from the security context, not from the form.
            oRule.RUL_TASK_TYPE_ID = CmbTaskTypes.SelectedValue
            oRule.RUL_OWNER_ID = ctx.Owner.OWN_ID
            oRule.RUL_DEPOT_ID = ctx.Depot.DPT_ID
            oRule.RUL_NAME = TxtName.Text
            oRule.RUL_DESCRIPTION = TxtDescription.Text
            oRule.RUL_STATE = CmbState.SelectedValue

            'save or update
            Select Case Action
                ' Create and Update are chosen by the form mode; in Create the rule id was already
                ' taken by the worker, so oRule.RUL_ID is set before this call.
                Case Util.ActionForm.Create
                    Me.TmtRulesDao.Create(oRule, ctx.UserName)
                Case Util.ActionForm.Edit
                    Me.TmtRulesDao.Update(oRule, ctx.UserName)
            End Select

            isCreate = (True)

            For Each r As DataGridViewRow In DataGridView1.Rows
                oRestrictions = New TMT_RESTRICTIONS

                ' Under VB rules Nothing also equals 0, so a row whose RES_ID is 0 gets a new id
                ' from the DAO and is created; any other id updates the existing row.
                If r.Cells("RES_ID").Value = Nothing Then
                    oRestrictions.RES_ID = Me.TmtRestrictionsDao.GetUID
                    isCreate = True
                Else
                    oRestrictions.RES_ID = r.Cells("RES_ID").Value
                    isCreate = False
                End If


                ' Every restriction is tied to the rule id held in o, which the worker set in
                ' Create and the caller supplied in Edit.
                oRestrictions.RES_RULE_ID = o.RUL_ID
                ' Zero ids and empty texts are stored as Nothing. IIf evaluates both branches
                ' before choosing, so both cell reads always run.
                oRestrictions.RES_CONJUCTION_ID = IIf(r.Cells("RES_CONJUCTION_ID").Value = 0, Nothing, r.Cells("RES_CONJUCTION_ID").Value)

                oRestrictions.RES_GROUP_L = IIf(r.Cells("RES_GROUP_L").Value = "", Nothing, r.Cells("RES_GROUP_L").Value)

                oRestrictions.RES_OBJECT_ID = r.Cells("RES_OBJECT_ID").Value
                oRestrictions.RES_ATTRIBUTE_ID = r.Cells("RES_ATTRIBUTE_ID").Value
                oRestrictions.RES_OPERATOR_ID = r.Cells("RES_OPERATOR_ID").Value

                oRestrictions.RES_OPERANDTYPE_ID = IIf(r.Cells("RES_OPERANDTYPE_ID").Value = 0, Nothing, r.Cells("RES_OPERANDTYPE_ID").Value)
                oRestrictions.RES_VALUE = IIf(r.Cells("RES_VALUE").Value = "", Nothing, r.Cells("RES_VALUE").Value)
                oRestrictions.RES_OPERAND_ID = IIf(r.Cells("RES_OPERAND_ID").Value = 0, Nothing, r.Cells("RES_OPERAND_ID").Value)

                oRestrictions.RES_GROUP_R = IIf(r.Cells("RES_GROUP_R").Value = "", Nothing, r.Cells("RES_GROUP_R").Value)

                oRestrictions.RES_SEQUENCE = r.Cells("RES_SEQUENCE").Value
                ' Every saved restriction is written with state "A".
                oRestrictions.RES_STATE = "A"

                If isCreate Then
                    Me.TmtRestrictionsDao.Create(oRestrictions, ctx.UserName)
                Else
                    Me.TmtRestrictionsDao.Update(oRestrictions, ctx.UserName)
                End If
            Next
            ' Pending changes made through the DAOs on this context are committed in one call
            ' here, after all rows have been processed.
            Context.SaveChanges()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Save runs only after validation passes and the user confirms; the dialog result is set to OK
    ''' only after Save returns without an exception, which lets the caller tell a saved rule from a
    ''' closed form.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim result As Boolean
        Dim msg As String

        result = ValidateForm()

        If result Then
            ' The confirmation text differs for create and edit.
            msg = IIf(Action = Util.ActionForm.Create, Util.GetResxMessage("TmtRulessMsgBoxConfirm1Alert"), Util.GetResxMessage("TmtRulesMsgBoxConfirm2Alert"))

            If MessageBox.Show(msg, Util.GetResxMessage("TmtRulesMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                Save()

                Select Case Action
                    Case Util.ActionForm.Create
                        MessageBox.Show(Util.GetResxMessage("TmtRulesCreatedAlert"), Util.GetResxMessage("TmtInboundTypesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    Case Util.ActionForm.Edit
                        MessageBox.Show(Util.GetResxMessage("TmtRulesEditedAlert"), Util.GetResxMessage("TmtInboundTypesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End Select

                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub
#End Region

#Region "SortCriteria"

    ''' <summary>
    ''' Shows the move buttons once at least one criterion exists; it never hides them.
    ''' </summary>
    Private Sub ShowUpDownBtns()
        If DataGridView2.Rows.Count > 0 Then
            BtnUp.Visible = True
            BtnDown.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick an attribute in a search dialog filtered by the current task type and
    ''' adds it as the last sort criterion. The criterion is stored through the DAO right away,
    ''' before Save.
    ''' </summary>
    Private Sub BtnAddCriteria_Click(sender As Object, e As EventArgs) Handles BtnAddCriteria.Click
        Try


            Dim FindTmtRestSortCriteriaForm As FindTmtRestrictionSortCriteriaForm
            Dim oObject As VMT_RESTRICTION_OBJECTS_VO1
            Dim CriteriaID As Long
            Dim isCreate As Boolean
            Dim oRestSortCriteriaVO As VMT_REST_SORTCRITERIA_VO1
            Dim oRestSortCriteria As TMT_RESTRICTION_SORTCRITERIA


            FindTmtRestSortCriteriaForm = New FindTmtRestrictionSortCriteriaForm(ctx, CmbTaskTypes.SelectedValue)

            ' The value returned by ShowDialog is assigned to oObject here; the branch below then
            ' uses oObject's RSA_ID and alias fields.
            oObject = FindTmtRestSortCriteriaForm.ShowDialog()

            If (FindTmtRestSortCriteriaForm.DialogResult = Windows.Forms.DialogResult.OK) Then

                Me.Cursor = Cursors.WaitCursor

                ' Attributes already listed are skipped silently.
                If Not hSortCriteria.Contains(oObject.RSA_ID) Then
                    isCreate = False
                    ' A stored row for this rule and attribute may already exist; its id is reused
                    ' and the row updated, otherwise a new id is taken and a row created.
                    oRestSortCriteria = Me.TmtRestrictionSortCriteriaDao.GetByRuleAndAttribute(o.RUL_ID, oObject.RSA_ID)
                    If oRestSortCriteria Is Nothing Then
                        isCreate = True
                        CriteriaID = Me.TmtRestrictionSortCriteriaDao.GetUID
                    Else
                        CriteriaID = oRestSortCriteria.RSC_ID
                    End If


                    oRestSortCriteria = New TMT_RESTRICTION_SORTCRITERIA

                    oRestSortCriteria.RSC_ID = CriteriaID
                    oRestSortCriteria.RSC_RULE_ID = oRule.RUL_ID
                    oRestSortCriteria.RSC_ATTRIBUTE_ID = oObject.RSA_ID
                    ' A new criterion goes last: with 2 rows in the grid it gets order 3. Its sort
                    ' type starts as "A".
                    oRestSortCriteria.RSC_ORDEN = DataGridView2.Rows.Count + 1
                    oRestSortCriteria.RSC_SORT_TYPE = "A"

                    oRestSortCriteriaVO = New VMT_REST_SORTCRITERIA_VO1()

                    oRestSortCriteriaVO.RSC_ID = oRestSortCriteria.RSC_ID
                    oRestSortCriteriaVO.RSC_RULE_ID = oRestSortCriteria.RSC_RULE_ID
                    oRestSortCriteriaVO.RSC_ATTRIBUTE_ID = oRestSortCriteria.RSC_ATTRIBUTE_ID
                    oRestSortCriteriaVO.RSO_ALIAS = oObject.RSO_ALIAS
                    oRestSortCriteriaVO.RSA_ALIAS = oObject.RSA_ALIAS
                    oRestSortCriteriaVO.RSA_STATE = oObject.RSA_STATE
                    oRestSortCriteriaVO.RSC_ORDEN = oRestSortCriteria.RSC_ORDEN
                    If isCreate Then
                        TmtRestrictionSortCriteriaDao.Create(oRestSortCriteria, ctx.UserName)
                    Else
                        TmtRestrictionSortCriteriaDao.Update(oRestSortCriteria, ctx.UserName)
                    End If
                    ' The view object goes into both the list and the hash, then the list is
                    ' sorted by RSC_ORDEN so rows moved with Up or Down show in their current
                    ' order after the rebind.
                    SortCriterias.Add(oRestSortCriteriaVO)
                    hSortCriteria.Add(oRestSortCriteriaVO.RSC_ATTRIBUTE_ID, oRestSortCriteriaVO)
                    SortCriterias.Sort(Function(a, b) System.Collections.Comparer.Default.Compare(a.RSC_ORDEN, b.RSC_ORDEN))
                    DataGridView2.DataSource = SortCriterias.ToArray
                    ShowUpDownBtns()
                End If

            End If
            FindTmtRestSortCriteriaForm.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' Deletes the selected criterion in the database at once and renumbers the following criteria
    ''' to close the gap, writing each new order through the DAO.
    ''' </summary>
    Private Sub BtnDelCriteria_Click(sender As Object, e As EventArgs) Handles BtnDelCriteria.Click
        Dim oRestSortCriteriaVO As VMT_REST_SORTCRITERIA_VO1
        Dim oRestSortCriteria As TMT_RESTRICTION_SORTCRITERIA
        Dim row As Integer

        If DataGridView2.SelectedRows.Count > 0 Then

            oRestSortCriteriaVO = DataGridView2.SelectedRows.Item(0).DataBoundItem
            row = DataGridView2.SelectedRows.Item(0).Index
            ' Removing the attribute from the hash allows it to be added again later.
            hSortCriteria.Remove(oRestSortCriteriaVO.RSC_ATTRIBUTE_ID)
            TmtRestrictionSortCriteriaDao.Delete(oRestSortCriteriaVO.RSC_ID, ctx.UserName)
            SortCriterias.Remove(oRestSortCriteriaVO)

            ' The grid is still bound to the old array, which includes the deleted row, so grid
            ' indexes after the removed row are the ones to renumber. Example: three rows with
            ' orders 1,2,3, delete row 0: the list now has 2 items, the loop visits grid rows 1
            ' and 2, and their orders become 1 and 2.
            For Index As Integer = row + 1 To SortCriterias.Count
                oRestSortCriteriaVO = DataGridView2.Rows.Item(Index).DataBoundItem
                oRestSortCriteriaVO.RSC_ORDEN -= 1

                oRestSortCriteria = New TMT_RESTRICTION_SORTCRITERIA()

                oRestSortCriteria.RSC_ID = oRestSortCriteriaVO.RSC_ID
                oRestSortCriteria.RSC_RULE_ID = oRestSortCriteriaVO.RSC_RULE_ID
                oRestSortCriteria.RSC_ATTRIBUTE_ID = oRestSortCriteriaVO.RSC_ATTRIBUTE_ID
                oRestSortCriteria.RSC_ORDEN = oRestSortCriteriaVO.RSC_ORDEN

                TmtRestrictionSortCriteriaDao.Update(oRestSortCriteria, ctx.UserName)
            Next

            ' Sorting and rebinding the list makes the grid drop the deleted row and show the new
            ' order.
            SortCriterias.Sort(Function(a, b) System.Collections.Comparer.Default.Compare(a.RSC_ORDEN, b.RSC_ORDEN))
            DataGridView2.DataSource = SortCriterias.ToArray
            DataGridView2.Refresh()

        End If
    End Sub

    ''' <summary>
    ''' Swaps the selected criterion with the row above: orders 3 and 2 become 2 and 3. Both rows
    ''' are written through the DAO and the grid is reordered from its current array.
    ''' </summary>
    Private Sub BtnUp_Click(sender As Object, e As EventArgs) Handles BtnUp.Click
        Dim oRestSortCriteriaVOSelected As VMT_REST_SORTCRITERIA_VO1
        Dim oRestSortCriteriaVOUpper As VMT_REST_SORTCRITERIA_VO1
        Dim oRestSortCriteria As TMT_RESTRICTION_SORTCRITERIA
        Dim oRestSortCriteriaU As TMT_RESTRICTION_SORTCRITERIA
        Dim row As Integer

        If DataGridView2.SelectedRows.Count > 0 Then
            oRestSortCriteriaVOSelected = DataGridView2.SelectedRows.Item(0).DataBoundItem
            row = DataGridView2.SelectedRows.Item(0).Index

            ' Order 1 is already first, so nothing moves.
            If oRestSortCriteriaVOSelected.RSC_ORDEN > 1 Then

                ' Relies on the grid rows being in RSC_ORDEN order, which OrderDgv and the sorted
                ' rebinds maintain.
                oRestSortCriteriaVOUpper = DataGridView2.Rows.Item(row - 1).DataBoundItem

                oRestSortCriteriaVOSelected.RSC_ORDEN -= 1
                oRestSortCriteriaVOUpper.RSC_ORDEN += 1

                oRestSortCriteria = New TMT_RESTRICTION_SORTCRITERIA()

                oRestSortCriteria.RSC_ID = oRestSortCriteriaVOSelected.RSC_ID
                oRestSortCriteria.RSC_RULE_ID = oRestSortCriteriaVOSelected.RSC_RULE_ID
                oRestSortCriteria.RSC_ATTRIBUTE_ID = oRestSortCriteriaVOSelected.RSC_ATTRIBUTE_ID
                oRestSortCriteria.RSC_ORDEN = oRestSortCriteriaVOSelected.RSC_ORDEN

                TmtRestrictionSortCriteriaDao.Update(oRestSortCriteria, ctx.UserName)

                oRestSortCriteriaU = New TMT_RESTRICTION_SORTCRITERIA()

                oRestSortCriteriaU.RSC_ID = oRestSortCriteriaVOUpper.RSC_ID
                oRestSortCriteriaU.RSC_RULE_ID = oRestSortCriteriaVOUpper.RSC_RULE_ID
                oRestSortCriteriaU.RSC_ATTRIBUTE_ID = oRestSortCriteriaVOUpper.RSC_ATTRIBUTE_ID
                oRestSortCriteriaU.RSC_ORDEN = oRestSortCriteriaVOUpper.RSC_ORDEN

                TmtRestrictionSortCriteriaDao.Update(oRestSortCriteriaU, ctx.UserName)

                ' OrderDgv sorts the array the grid is bound to; SortCriterias keeps its own order
                ' until the next add or delete sorts it.
                DataGridView2.DataSource = OrderDgv()

                DataGridView2.Invalidate()
                DataGridView2.Refresh()

                ' Keeps the moved criterion selected at its new position so repeated clicks keep
                ' moving it.
                DataGridView2.Rows(row - 1).Selected = True

            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of BtnUp_Click: swaps the selected criterion with the row below and stores both new
    ''' orders.
    ''' </summary>
    Private Sub BtnDown_Click(sender As Object, e As EventArgs) Handles BtnDown.Click
        Dim oRestSortCriteriaVOSelected As VMT_REST_SORTCRITERIA_VO1
        Dim oRestSortCriteriaVOLower As VMT_REST_SORTCRITERIA_VO1
        Dim oRestSortCriteria As TMT_RESTRICTION_SORTCRITERIA
        Dim oRestSortCriteriaD As TMT_RESTRICTION_SORTCRITERIA
        Dim row As Integer

        If DataGridView2.SelectedRows.Count > 0 Then
            oRestSortCriteriaVOSelected = DataGridView2.SelectedRows.Item(0).DataBoundItem
            row = DataGridView2.SelectedRows.Item(0).Index

            ' The last row has order equal to the row count, for example 3 of 3, so it cannot move
            ' down.
            If oRestSortCriteriaVOSelected.RSC_ORDEN < DataGridView2.Rows.Count Then

                oRestSortCriteriaVOLower = DataGridView2.Rows.Item(row + 1).DataBoundItem

                oRestSortCriteriaVOSelected.RSC_ORDEN += 1
                oRestSortCriteriaVOLower.RSC_ORDEN -= 1


                oRestSortCriteria = New TMT_RESTRICTION_SORTCRITERIA()

                oRestSortCriteria.RSC_ID = oRestSortCriteriaVOSelected.RSC_ID
                oRestSortCriteria.RSC_RULE_ID = oRestSortCriteriaVOSelected.RSC_RULE_ID
                oRestSortCriteria.RSC_ATTRIBUTE_ID = oRestSortCriteriaVOSelected.RSC_ATTRIBUTE_ID
                oRestSortCriteria.RSC_ORDEN = oRestSortCriteriaVOSelected.RSC_ORDEN

                TmtRestrictionSortCriteriaDao.Update(oRestSortCriteria, ctx.UserName)

                oRestSortCriteriaD = New TMT_RESTRICTION_SORTCRITERIA()

                oRestSortCriteriaD.RSC_ID = oRestSortCriteriaVOLower.RSC_ID
                oRestSortCriteriaD.RSC_RULE_ID = oRestSortCriteriaVOLower.RSC_RULE_ID
                oRestSortCriteriaD.RSC_ATTRIBUTE_ID = oRestSortCriteriaVOLower.RSC_ATTRIBUTE_ID
                oRestSortCriteriaD.RSC_ORDEN = oRestSortCriteriaVOLower.RSC_ORDEN

                TmtRestrictionSortCriteriaDao.Update(oRestSortCriteriaD, ctx.UserName)


                DataGridView2.DataSource = OrderDgv()
                DataGridView2.Invalidate()
                DataGridView2.Refresh()

                DataGridView2.Rows(row + 1).Selected = True

            End If
        End If
    End Sub

    ''' <summary>
    ''' Same immediate commit as for DataGridView1, so a sort type choice raises CellValueChanged at
    ''' once.
    ''' </summary>
    Private Sub DataGridView2_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles DataGridView2.CurrentCellDirtyStateChanged
        If DataGridView2.IsCurrentCellDirty Then
            DataGridView2.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' When the sort type of a row changes after loading, that criterion is written through the DAO
    ''' immediately with the new type.
    ''' </summary>
    Private Sub DataGridView2_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellValueChanged
        ' Binding during load also raises this event; FlatLoad keeps those values from being
        ' written back.
        If FlatLoad Then
            Dim Row_Index As Integer = e.RowIndex
            Dim Colum_ID As Integer = e.ColumnIndex
            Dim Colum_Name As String = DataGridView2.Columns(Colum_ID).Name

            Dim Column_Sort As String = Util.GetResxMessage("TmtRestrictionSortCriteriaOrderLbl")

            Select Case Colum_Name
                Case Column_Sort
                    Dim oRestSortCriteriaVO As VMT_REST_SORTCRITERIA_VO1 = DataGridView2.Rows(Row_Index).DataBoundItem
                    Dim oRestSortCriteria As TMT_RESTRICTION_SORTCRITERIA

                    oRestSortCriteria = New TMT_RESTRICTION_SORTCRITERIA()

                    oRestSortCriteria.RSC_ID = oRestSortCriteriaVO.RSC_ID
                    oRestSortCriteria.RSC_RULE_ID = oRule.RUL_ID
                    oRestSortCriteria.RSC_ATTRIBUTE_ID = oRestSortCriteriaVO.RSC_ATTRIBUTE_ID
                    oRestSortCriteria.RSC_ORDEN = oRestSortCriteriaVO.RSC_ORDEN
                    ' The sort type is read from the bound RSC_SORT_TYPE cell, which holds the
                    ' CODE of the chosen combo item.
                    oRestSortCriteria.RSC_SORT_TYPE = DataGridView2.Rows(Row_Index).Cells("RSC_SORT_TYPE").Value
                    TmtRestrictionSortCriteriaDao.Update(oRestSortCriteria, ctx.UserName)

            End Select

        End If
    End Sub

    ''' <summary>
    ''' Sorts the array currently bound to DataGridView2 in place by ascending RSC_ORDEN and returns
    ''' it; the cast requires that the grid was bound to an array, as every binding of DataGridView2
    ''' in this form is.
    ''' </summary>
    Private Function OrderDgv() As VMT_REST_SORTCRITERIA_VO1()
        Dim Tmp As VMT_REST_SORTCRITERIA_VO1
        Dim ListSortCriterias As VMT_REST_SORTCRITERIA_VO1() = DataGridView2.DataSource

        ' Compares each position with every later one and swaps smaller orders forward; with
        ' orders 2,1,3 the first pass swaps to 1,2,3.
        For i As Integer = 0 To ListSortCriterias.Count - 1
            For j As Integer = i + 1 To ListSortCriterias.Count - 1
                If ListSortCriterias(j).RSC_ORDEN < ListSortCriterias(i).RSC_ORDEN Then
                    Tmp = ListSortCriterias(i)
                    ListSortCriterias(i) = ListSortCriterias(j)
                    ListSortCriterias(j) = Tmp
                End If
            Next
        Next

        Return ListSortCriterias

    End Function

    ''' <summary>
    ''' When a tab is chosen, moves the selection in that tab's grid; the restrictions tab ends with
    ''' row 0 selected, the sort tab with the last row.
    ''' </summary>
    Private Sub Tabs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tabs.SelectedIndexChanged

        Try
            Me.Cursor = Cursors.WaitCursor

            Select Case Tabs.SelectedIndex
                Case 0
                    ' On an empty grid Rows.Count - 1 is -1 and the indexer throws; the exception
                    ' is caught and ignored, and Finally still runs.
                    DataGridView1.Rows(DataGridView1.Rows.Count - 1).Selected = True
                    DataGridView1.CurrentCell = DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(0)
                    DataGridView1.Rows(0).Selected = True
                    DataGridView1.Refresh()
                    DataGridView1.Rows(0).Selected = True
                Case 1
                    DataGridView2.Rows(DataGridView2.Rows.Count - 1).Selected = True
                    DataGridView2.Refresh()
            End Select

        Catch ex As Exception
        Finally
            ' Focus goes to the add-criteria button whichever tab was chosen.
            Me.Cursor = Cursors.Default
            BtnAddCriteria.Focus()
        End Try

    End Sub
#End Region

End Class
