' Builds and fills a form that creates or edits a rule, together with its restrictions and sort
' criteria. The constructor picks Create or Edit mode and creates data-access objects that all
' share one MaintenanceContext. Load then builds hidden combo boxes inside the two grids and
' starts a BackgroundWorker. DoWork fetches the lookup lists, and RunWorkerCompleted binds them on
' the UI thread and, in Edit, calls LoadData to fill fields and grids from o. After a successful
' create, BtnCreate switches the form to Edit, copies the entered values into o and runs the same
' worker cycle again.
Imports System.ComponentModel
Imports SW_MTCE_OBJECTS.DAOS
Imports SW_MTCE_OBJECTS

Partial Public Class CreateEditTmtRulesForm02
    Inherits Form
    Implements TorreVo.CCLIDatagridControl

    ''' <summary>
    ''' Every DAO below receives the same MaintenanceContext, so all reads made by this form go
    ''' through that single context instance. In Create the detail tab page is detached and a blank
    ''' view object is made; in Edit the caller's object is kept as given; any other Action value
    ''' leaves o unassigned.
    ''' </summary>
    Sub New(ByRef _ctx As FensaLia.SecurityContext, Action As PrivaTo.Util.ActionForm, Optional _o As VMT_RULES_VO1 = Nothing)

        InitializeComponent()
        'Se definen los Dao para gestionar la base de datos   

        ctx = _ctx 'Variable Global

        'Se configura el formulario
        Me.Action = Action
        SetResources()
        ' One context per form instance, created before the DAOs because each DAO constructor
        ' takes it.
        Context = New MaintenanceContext
        TmtStatesDao = New TmtStatesDao(Context)
        TmtRulesDao = New TmtRulesDao(Context)
        TmtTaskTypesDao = New TmtTaskTypesDao(Context)
        TmtRestrictionsDao = New TmtRestrictionsDao(Context)
        TmtRestrictionConjuctionsDao = New TmtRestrictionConjuctionsDao(Context)
        TmtRestrictionObjectsDao = New TmtRestrictionObjectsDao(Context)
        TmtRestrictionAttributesDao = New TmtRestrictionAttributesDao(Context)
        TmtRestrictionOperatorsDao = New TmtRestrictionOperatorsDao(Context)
        TmtRestrictionOperandTypesDao = New TmtRestrictionOperandTypesDao(Context)
        TmtRestrictionOperandsDao = New TmtRestrictionOperandsDao(Context)
        TmtRuleQuantityFunctionsDao = New TmtRuleQuantityFunctionsDao(Context)
        TmtRestrictionSortCriteriaDao = New TmtRestrictionSortCriteriaDao(Context)
        TmtRuleSortCriteriaDao = New TmtRuleSortCriteriaDao(Context)

        ' Setting tpDetalle.Parent to Nothing removes the tab page from its tab control;
        ' RunWorkerCompleted later tests that Parent to decide whether the quantity function and
        ' pick label combos are bound.
        Select Case Action
            Case Util.ActionForm.Create
                tpDetalle.Parent = Nothing
                o = New VMT_RULES_VO1

            Case Util.ActionForm.Edit
                o = _o
        End Select
    End Sub

    ''' <summary>
    ''' Public mutable arrays of task type IDs, so any code holding the form can change which IDs
    ''' they list.
    ''' </summary>
    Public QuantityFunctionsTaskTypesCodes() As Long = {11, 8}
    Public PickingOptionsTaskTypesCodes() As Long = {11}

    ''' <summary>
    ''' Only this one worker exists per form; StartWorker1 guards against starting it while it is
    ''' still running.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Public ReqlsAux As String

    Public RestrictionAttributes As New List(Of TMT_RESTRICTION_ATTRIBUTES)
    Public RestrictionOperators As New List(Of TMT_RESTRICTION_OPERATORS)
    Public RestrictionOperandTypes As New List(Of TMT_RESTRICTION_OPERANDTYPES)
    Public RestrictionOperands As New List(Of TMT_RESTRICTION_OPERANDS)
    Public SortCriteriasOrder As New List(Of ComboBoxItem)

    Public oRestrictions As TMT_RESTRICTIONS = New TMT_RESTRICTIONS
    Public lRestrictions As List(Of VMT_RESTRICTIONS_VO1) = New List(Of VMT_RESTRICTIONS_VO1)
    ''' <summary>
    ''' Restriction rows shown in DataGridView1: LoadDgV clears it and LoadData refills it, and the
    ''' grid is bound to a ToArray copy, so later changes to this list only show after rebinding.
    ''' </summary>
    Public l As New List(Of VMT_RESTRICTIONS_VO1)
    ''' <summary>
    ''' Stays False until the first RunWorkerCompleted finishes; BtnCreate sets it back to False
    ''' before reloading in Edit mode.
    ''' </summary>
    Public FlatLoad As Boolean = False
    ''' <summary>
    ''' Keyed by RSC_ATTRIBUTE_ID through Hashtable.Add, which throws on a repeated key, so at most
    ''' one restriction sort criterion per attribute can be loaded.
    ''' </summary>
    Public hSortCriteria As New Hashtable
    ''' <summary>
    ''' Same rule as hSortCriteria, keyed by RLS_ATTRIBUTE_ID for the rule's own sort criteria.
    ''' </summary>
    Public hRuleSortCriteria As New Hashtable
    Public oRule As New TMT_RULES
    ''' <summary>
    ''' Starts True; RunWorkerCompleted raises it again before binding the task type combo and
    ''' clears it in its Finally, so it is True while LoadData changes the selections.
    ''' </summary>
    Public boolCargando As Boolean = True
    Public boolQuantityFunctions As Boolean = False
    Public boolSelectingRulesSortCriteria As Boolean = False
    Public changeTab As Boolean = False

    ''' <summary>
    ''' Name is the form's control name, not its caption; the caption (Text) is set per action in
    ''' LoadValuesForms.
    ''' </summary>
    Private Sub SetResources()
        Name = Util.GetResxMessage("TmtRulesNameFrm")

        BtnCreate.Text = Util.GetResxMessage("AppCreateBtn")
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
        LblQuantityFunction.Text = Util.GetResxMessage("TmtRulesQuantityFunctionLbl")
        LblPickLablType.Text = Util.GetResxMessage("PickLblTypeLbl")
        LblPickByOrder.Text = Util.GetResxMessage("PickbyOrderLbl")
        LblTaskByOrder.Text = Util.GetResxMessage("TaskByOrderLbl")

        'Pestaña de restricciones
        TabRestrictions.Text = Util.GetResxMessage("TmtRulesRestrictionsTab")
        BtnAddRow.Text = Util.GetResxMessage("TmtRulesRestrictionsAddRowTab")
        BtnDelRow.Text = Util.GetResxMessage("TmtRulesRestrictionsDelRowTab")

        'Pestaña de criterios de ordenación
        TabSortCriteria.Text = Util.GetResxMessage("TmtRulesSortCriteriaTab")
        BtnAddCriteria.Text = Util.GetResxMessage("TmtRulesSortCriteriaAddRowTab")
        BtnDelCriteria.Text = Util.GetResxMessage("TmtRulesSortCriteriaDelRowTab")
        BtnUp.Text = Util.GetResxMessage("TmtRulesSortCriteriaUpRowTab")
        BtnDown.Text = Util.GetResxMessage("TmtRulesSortCriteriaDownRowTab")

        'Pestaña de Criterios de Ordenación de Tareas
        TabRuleSortCriteria.Text = Util.GetResxMessage("TmtRuleSortCriteriaTab")

        'Ruta
        LblPathMenu.Text = Util.GetResxMessage("TmtRulesPathMenuLbl")

    End Sub

    ''' <summary>
    ''' Reads owner and depot from the security context, so ctx must be set first, which the
    ''' constructor does. Any error is shown in a message box instead of being passed to the caller.
    ''' It runs again after a create, when Action is already Edit, so the title switches to the edit
    ''' text.
    ''' </summary>
    Private Sub LoadValuesForms()
        Try


            LblOwnerValue.Text = ctx.Owner.OWN_NAME
            LblDepotValue.Text = ctx.Depot.DPT_NAME

            Select Case Action
                Case Util.ActionForm.Create

                    Text = Util.GetResxMessage("TmtRulesTitleCreateLbl")
                    LblTitle.Text = Util.GetResxMessage("TmtRulesTitleCreateLbl")

                Case Util.ActionForm.Edit

                    Text = Util.GetResxMessage("TmtRulesTitleEditLbl")
                    LblTitle.Text = Util.GetResxMessage("TmtRulesTitleEditLbl")

            End Select

            ShowActionButton()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Every column is hidden first, so only the ten named columns appear. The first four always
    ''' get False as their sixth argument, while the remaining six get True in Create and False in
    ''' Edit.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()
        Dim dgvc As DataGridViewColumn

        For Each dgvc In DataGridView1.Columns
            dgvc.Visible = False
        Next

        Dim Enable As Boolean
        Enable = True

        If Action = Util.ActionForm.Edit Then
            Enable = False
        End If

        Util.ApplyCustomStyleDColumn(DataGridView1, "RES_SEQUENCE", Util.GetResxMessage("TmtRestrictionSequenceLbl"), 30, 1, False, Nothing, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView1, "RSC_ALIAS", Util.GetResxMessage("TmtRestrictionConjuctionNameLbl"), 80, 2, False, Nothing, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView1, "RES_GROUP_L", Util.GetResxMessage("TmtRestrictionGroupLLbl"), 20, 3, False, Nothing, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView1, "RSO_ALIAS", Util.GetResxMessage("TmtRestrictionObjectLbl"), 120, 4, False, Nothing, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView1, "RSA_ALIAS", Util.GetResxMessage("TmtRestrictionAttributeLbl"), 120, 5, Enable, Nothing, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView1, "ROP_OPERATOR_ALIAS", Util.GetResxMessage("TmtRestrictionOperatorsLbl"), 100, 6, Enable, Nothing, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView1, "RAT_ALIAS", Util.GetResxMessage("TmtRestrictionOperandTypesLbl"), 110, 7, Enable, Nothing, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView1, "RES_VALUE", Util.GetResxMessage("TmtRestrictionValueLbl"), 100, 8, Enable, Nothing, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView1, "ROP_ALIAS", Util.GetResxMessage("TmtRestrictionOperandsLbl"), 120, 9, Enable, Nothing, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView1, "RES_GROUP_R", Util.GetResxMessage("TmtRestrictionGroupRLbl"), 20, 10, Enable, Nothing, False, False)

    End Sub


    ''' <summary>
    ''' All columns are hidden, four are shown again, and a combo column for RSC_SORT_TYPE is added
    ''' whose items come from SortCriteriasOrder through its DisplayMember and ValueMember. Load
    ''' fills that list before the worker starts, so it is ready when this runs.
    ''' </summary>
    Private Sub ApplyCustomStyleDG2()
        Dim dgvc As DataGridViewColumn

        For Each dgvc In DataGridView2.Columns
            dgvc.Visible = False
        Next

        Dim Enable As Boolean

        Enable = True

        If Action = Util.ActionForm.Edit Then
            Enable = False
        End If

        Util.ApplyCustomStyleDColumn(DataGridView2, "RSC_ORDEN", Util.GetResxMessage("TmtRestrictionSortCriteriaOrdenLbl"), 70, 1, False, Nothing, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView2, "RSO_ALIAS", Util.GetResxMessage("TmtRestrictionObjectLbl"), 140, 2, True, Nothing, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView2, "RSA_ALIAS", Util.GetResxMessage("TmtRestrictionAttributeLbl"), 120, 3, True, Nothing, False, False)
        Util.ApplyCustomStyleDColumn(DataGridView2, "RSA_STATE", Util.GetResxMessage("TmtRestrictionAttributeStateLbl"), 80, 4, True, Nothing, False, False)

        Util.IncludeComboBoxColumn(DataGridView2, SortCriteriasOrder, Util.GetResxMessage("TmtRestrictionSortCriteriaOrderLbl"), "RSC_SORT_TYPE", Util.GetResxMessage("TmtRestrictionSortCriteriaOrderLbl"), "DisplayMember", "ValueMember", 110, 5, False)
    End Sub

    ''' <summary>
    ''' RunWorkerAsync throws InvalidOperationException if the worker is busy, so a call during a
    ''' running load is silently ignored instead.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread, so it only fills lists and never touches controls; binding waits
    ''' for RunWorkerCompleted. Every exception is passed on, so RunWorkerCompleted sees it in
    ''' e.Error and shows it before binding.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Only in Create is a new ID requested, and it is copied to oRule so both objects
            ' carry the same RUL_ID. After BtnCreate switches Action to Edit, a second run keeps
            ' the existing ID.
            If Action = Util.ActionForm.Create Then
                o.RUL_ID = TmtRulesDao.GetUID()
                oRule.RUL_ID = o.RUL_ID
            End If

            ' Fresh lists on every run, so a rerun after a create starts empty before LoadData
            ' adds the stored criteria.
            SortCriterias = New List(Of VMT_REST_SORTCRITERIA_VO1)
            RuleSortCriterias = New List(Of VMT_RULE_SORTCRITERIA_VO1)
            StateTypes = TmtStatesDao.GetTlyStateTypes()
            TaskTypes = TmtTaskTypesDao.GetByCList(Nothing)
            ' Filtered by the task type already stored in o, not by the combo's current selection.
            QuantityFunctions = TmtRuleQuantityFunctionsDao.GetCList(o.RUL_TASK_TYPE_ID)
            PickLabelType = TmtRulesDao.GetListTmtPickLabelTypes()
            RestrictionConjuctions = TmtRestrictionConjuctionsDao.GetCList()
            RestrictionOperators = TmtRestrictionOperatorsDao.GetCList()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Rethrowing the worker's error sends it to the Catch below, so it is shown in a
            ' message box, the rest of the binding is skipped and Finally still restores the form.
            If e.Error IsNot Nothing Then
                Throw e.Error
            End If
            CmbState.DataSource = StateTypes.ToArray()
            CmbState.DisplayMember = "Display"
            CmbState.ValueMember = "Value"
            ' On an empty state list, setting SelectedIndex to 0 throws
            ' ArgumentOutOfRangeException, which the Catch below reports, and the later bindings
            ' do not run. The same holds for the task type, conjunction and operator combos.
            CmbState.SelectedIndex = 0

            boolCargando = True
            CmbTaskTypes.DataSource = TaskTypes.ToArray()
            CmbTaskTypes.DisplayMember = "TTT_NAME"
            CmbTaskTypes.ValueMember = "TTT_ID"
            CmbTaskTypes.SelectedIndex = 0

            ' Member names are set even in Create, where no data source is bound to this combo.
            CmbQuantityFunction.DisplayMember = "RQF_NAME"
            CmbQuantityFunction.ValueMember = "RQF_ID"

            ' The detail tab page is attached only in Edit, because Create detaches it in the
            ' constructor and again below.
            If tpDetalle.Parent IsNot Nothing Then
                CmbQuantityFunction.DataSource = QuantityFunctions.ToArray()
                CmbQuantityFunction.SelectedIndex = 0
                CmbPickLablType.DataSource = PickLabelType.ToArray()
                CmbPickLablType.DisplayMember = "PLT_NAME"
                CmbPickLablType.ValueMember = "PLT_ID"
            End If

            ' An empty list is bound first so the grid has columns for ApplyCustomStyleDG2 to
            ' style; in Edit, LoadData rebinds it with the stored criteria.
            DataGridView2.DataSource = New List(Of VMT_REST_SORTCRITERIA_VO1)
            ApplyCustomStyleDG2()

            CmbConjuctions.DataSource = RestrictionConjuctions.ToArray()
            CmbConjuctions.DisplayMember = "RSC_ALIAS"
            CmbConjuctions.ValueMember = "RSC_ID"
            CmbConjuctions.SelectedIndex = 0

            CmbOperators.DataSource = RestrictionOperators.ToArray()
            CmbOperators.DisplayMember = "ROP_ALIAS"
            CmbOperators.ValueMember = "ROP_ID"
            CmbOperators.SelectedIndex = 0

            ' In Edit, fields and grids are filled from o. In Create only the new ID is shown and
            ' the detail tab page stays detached.
            If Action = Util.ActionForm.Edit Then
                LoadData()
            Else
                LblNumberValue.Text = CStr(o.RUL_ID)
                tpDetalle.Parent = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            ' Runs on success and on error alike, so Save is enabled, the cursor is restored and
            ' FlatLoad is set either way.
            boolCargando = False
            BtnSave.Enabled = True
            Cursor = Cursors.Default
            FlatLoad = True
            CmbTaskTypes.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here: the task type is selected before LoadDgV, because LoadDgV reads
    ''' CmbTaskTypes.SelectedValue to fetch the restriction objects. Any exception propagates to
    ''' RunWorkerCompleted, whose Catch shows it.
    ''' </summary>
    Private Sub LoadData()
        oRule.RUL_ID = o.RUL_ID
        LblNumberValue.Text = CStr(o.RUL_ID)
        CmbTaskTypes.SelectedValue = o.RUL_TASK_TYPE_ID
        TxtName.Text = o.RUL_NAME
        TxtDescription.Text = o.RUL_DESCRIPTION
        CmbState.SelectedValue = o.RUL_STATE

        Dim sortCriteriaArray As VMT_REST_SORTCRITERIA_VO1()

        ' Nullable IDs are applied only when present, so a rule without a quantity function or
        ' pick label type keeps the combo's current selection.
        If o.RUL_QTY_FUNCTION_ID.HasValue Then
            CmbQuantityFunction.SelectedValue = o.RUL_QTY_FUNCTION_ID
        End If

        If o.RUL_PICK_LABELTYPE.HasValue Then
            CmbPickLablType.SelectedValue = o.RUL_PICK_LABELTYPE
        End If

        ' Any value other than "Y", including Nothing, leaves the box unchecked; the three
        ' validation boxes below follow the same rule.
        If o.RUL_PICK_BY_ORDER = "Y" Then
            ChkPickByOrder.Checked = True
        Else
            ChkPickByOrder.Checked = False
        End If

        If o.RUL_TASK_BY_ORDER = "Y" Then
            ChkTaskByOrder.Checked = True
        Else
            ChkTaskByOrder.Checked = False
        End If

        ' Clears l and rebinds an empty grid, so the restrictions read next are added to an empty
        ' list.
        LoadDgV()

        For Each restriction As VMT_RESTRICTIONS_VO1 In TmtRestrictionsDao.GetByRuleIdTmtVo1(oRule.RUL_ID)
            l.Add(restriction)
        Next

        ' IIf returns Object, so CBool converts the result back; for example a RUL_VALIDATE_SKU of
        ' "N" gives False and an unchecked box.
        chkValidarLpn.Checked = CBool(IIf(o.RUL_VALIDATE_LPN = "Y", True, False))
        chkValidarSku.Checked = CBool(IIf(o.RUL_VALIDATE_SKU = "Y", True, False))
        chkValidarUbicacion.Checked = CBool(IIf(o.RUL_VALIDATE_LOCATION = "Y", True, False))

        DataGridView1.DataSource = l.ToArray()
        ApplyCustomStyleDG1()

        ' Each criterion goes into both the hashtable and the bound list. If two rows share the
        ' same RSC_ATTRIBUTE_ID, Hashtable.Add throws ArgumentException, LoadData stops here and
        ' the error is shown by RunWorkerCompleted.
        For Each sortCriteria As VMT_REST_SORTCRITERIA_VO1 In TmtRestrictionSortCriteriaDao.GetByRuleId(oRule.RUL_ID)
            hSortCriteria.Add(sortCriteria.RSC_ATTRIBUTE_ID, sortCriteria)
            SortCriterias.Add(sortCriteria)
        Next

        sortCriteriaArray = SortCriterias.ToArray()
        DataGridView2.DataSource = sortCriteriaArray
        ' Called after DataGridView2 is rebound, so it works on the loaded criteria rather than
        ' the empty list.
        ShowUpDownBtns()

        InitTaskTypes()

        ' These rule criteria are only collected into the hashtable and list here; no grid is
        ' bound to them in this method.
        For Each ruleSortCriteria As VMT_RULE_SORTCRITERIA_VO1 In TmtRuleSortCriteriaDao.GetByRuleId(oRule.RUL_ID)
            hRuleSortCriteria.Add(ruleSortCriteria.RLS_ATTRIBUTE_ID, ruleSortCriteria)
            RuleSortCriterias.Add(ruleSortCriteria)
        Next
    End Sub

    ''' <summary>
    ''' Fetches restriction objects for the selected task type; with nothing selected, SelectedValue
    ''' is Nothing and CLng turns it into 0. It then discards every restriction row held in l and
    ''' shows an empty grid.
    ''' </summary>
    Private Sub LoadDgV()
        ShowRestrictionsBtns(True)

        RestrictionObjects = TmtRestrictionObjectsDao.GetCList(CLng(CmbTaskTypes.SelectedValue))
        CmbObjects.DataSource = RestrictionObjects.ToArray()
        CmbObjects.DisplayMember = "RSO_ALIAS"
        CmbObjects.ValueMember = "RSO_ID"
        CmbObjects.SelectedIndex = 0

        l.Clear()
        DataGridView1.DataSource = New List(Of VMT_RESTRICTIONS_VO1)
    End Sub

    ''' <summary>
    ''' Shows or hides the row buttons of the restrictions tab and the sort criteria tab together.
    ''' </summary>
    Private Sub ShowRestrictionsBtns(Value As Boolean)
        BtnAddRow.Visible = Value
        BtnDelRow.Visible = Value
        BtnAddCriteria.Visible = Value
        BtnDelCriteria.Visible = Value
    End Sub

    ''' <summary>
    ''' SortCriteriasOrder is loaded first because ApplyCustomStyleDG2 binds its combo column to it.
    ''' The editing combos are created hidden and added as child controls of the grids, so they can
    ''' be placed over cells. They must exist before StartWorker1, because RunWorkerCompleted binds
    ''' CmbConjuctions and CmbOperators and LoadDgV binds CmbObjects. Save stays disabled until the
    ''' worker's completion handler enables it.
    ''' </summary>
    Private Sub CreateEditTmtRulesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor

            SortCriteriasOrder = TmtRestrictionSortCriteriaDao.GetSorting()

            LoadColumnas()
            LoadDetalleColumnasTipoComboBox()

            BtnSave.Enabled = False

            CmbConjuctions = New ComboBox
            CmbConjuctions.Visible = False
            CmbConjuctions.Width = 80
            CmbConjuctions.FlatStyle = FlatStyle.Popup
            DataGridView1.Controls.Add(CmbConjuctions)
            AddHandler CmbConjuctions.SelectedValueChanged, AddressOf CmbConjuctions_SelectedValueChanged

            CmbObjects = New ComboBox
            CmbObjects.Visible = False
            CmbObjects.Width = 120
            CmbObjects.DropDownWidth = 140
            CmbObjects.FlatStyle = FlatStyle.Popup
            DataGridView1.Controls.Add(CmbObjects)
            AddHandler CmbObjects.SelectedValueChanged, AddressOf CmbObjects_SelectedValueChanged

            CmbAttributes = New ComboBox
            CmbAttributes.Visible = False
            CmbAttributes.Width = 120
            CmbAttributes.DropDownWidth = 160
            CmbAttributes.FlatStyle = FlatStyle.Popup
            DataGridView1.Controls.Add(CmbAttributes)
            AddHandler CmbAttributes.SelectedValueChanged, AddressOf CmbAttributes_SelectedValueChanged

            CmbOperators = New ComboBox
            CmbOperators.Visible = False
            CmbOperators.Width = 100
            CmbOperators.DropDownWidth = 140
            CmbOperators.FlatStyle = FlatStyle.Popup
            DataGridView1.Controls.Add(CmbOperators)
            AddHandler CmbOperators.SelectedValueChanged, AddressOf CmbOperators_SelectedValueChanged

            CmbOperandTypes = New ComboBox
            CmbOperandTypes.Visible = False
            CmbOperandTypes.Width = 110
            CmbOperandTypes.DropDownWidth = 140
            CmbOperandTypes.FlatStyle = FlatStyle.Popup
            DataGridView1.Controls.Add(CmbOperandTypes)
            AddHandler CmbOperandTypes.SelectedValueChanged, AddressOf CmbOperandTypes_SelectedValueChanged

            CmbOperands = New ComboBox
            CmbOperands.Visible = False
            CmbOperands.Width = 120
            CmbOperands.DropDownWidth = 160
            CmbOperands.FlatStyle = FlatStyle.Popup
            DataGridView1.Controls.Add(CmbOperands)
            AddHandler CmbOperands.SelectedValueChanged, AddressOf CmbOperands_SelectedValueChanged

            CmbSortCriteriaOrder = New ComboBox
            CmbSortCriteriaOrder.Visible = False
            CmbSortCriteriaOrder.Width = 110
            CmbSortCriteriaOrder.FlatStyle = FlatStyle.Popup
            DataGridView2.Controls.Add(CmbSortCriteriaOrder)
            AddHandler CmbSortCriteriaOrder.SelectedValueChanged, AddressOf CmbSortCriteriaOrder_SelectedValueChanged

            ' The worker runs asynchronously, so LoadValuesForms and the Finally below run before
            ' the lookup lists are bound; binding happens later in RunWorkerCompleted on the UI
            ' thread.
            StartWorker1()
            LoadValuesForms()
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            boolCargando = False
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Nothing is written unless ValidateForm passes and the user answers Yes. After CreateRule,
    ''' the form switches to Edit and copies the entered values into o. The worker cycle then
    ''' reloads everything through LoadData, which reads o.
    ''' </summary>
    Private Sub BtnCreate_Click(sender As Object, e As EventArgs) Handles BtnCreate.Click
        Try
            If ValidateForm() Then
                If MessageBox.Show(Util.GetResxMessage("TmtRulessMsgBoxConfirm1Alert"), Util.GetResxMessage("TmtRulesMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    CreateRule()
                    MessageBox.Show(Util.GetResxMessage("TmtRulesCreatedAlert"), Util.GetResxMessage("TmtInboundTypesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                    Action = Util.ActionForm.Edit
                    FlatLoad = False

                    ' These values are copied into o because LoadData, run by the new worker
                    ' cycle, reads the rule only from o and not from the controls.
                    o.RUL_TASK_TYPE_ID = CLng(CmbTaskTypes.SelectedValue)
                    o.RUL_OWNER_ID = ctx.Owner.OWN_ID
                    o.RUL_DEPOT_ID = ctx.Depot.DPT_ID
                    o.RUL_NAME = TxtName.Text
                    o.RUL_DESCRIPTION = TxtDescription.Text
                    o.RUL_STATE = CStr(CmbState.SelectedValue)

                    ' Each optional ID is copied only when its combo has a selection; otherwise o
                    ' keeps the value it already had.
                    If CmbQuantityFunction.SelectedValue <> Nothing Then
                        o.RUL_QTY_FUNCTION_ID = DirectCast(CmbQuantityFunction.SelectedValue, Long?)
                    End If

                    If CmbPickLablType.SelectedValue <> Nothing Then
                        o.RUL_PICK_LABELTYPE = DirectCast(CmbPickLablType.SelectedValue, Long?)
                    End If

                    ' Runs again so the title changes to the edit text now that Action is Edit.
                    LoadValuesForms()
                    StartWorker1()
                    ShowRestrictionsBtns(True)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

End Class
