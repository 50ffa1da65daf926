' Windows form that creates or edits one maintenance strategy and manages the ordered list of
' rules linked to it. The constructor chooses either a blank strategy view object or the one
' passed in. Load builds a floating date picker and starts a background worker. The worker fetches
' a new ID (create only), task types and state types. Its completion handler binds the combos,
' sets FlatLoad and, in edit mode, loads the strategy and its rules. Rule link, unlink, edit,
' reorder and date changes go through TmtStrategyRulesDao as each action happens, while the
' strategy itself is written only by Save.
Imports System.ComponentModel
Imports SW_MAINTENANCE.Util
Imports SW_MTCE_OBJECTS.VO
Imports SW_MTCE_OBJECTS.DAO
Imports PrivaTo

Public Class CreateEditTmtStrategiesForm_01

    'CONTEXT
    Private ctx As FensaLia.SecurityContext
    ''' <summary>
    ''' One MaintenanceContext shared by both DAOs; Save commits it with SaveChanges, and
    ''' BtnSave_Click sets entry states in it first.
    ''' </summary>
    Private Context As MaintenanceContext

    'SERVICES 
    Private ServiceMaintenance As IService = New Service

    'DAOS
    Private TmtStrategiesDao As TmtStrategiesDao
    Private TmtStrategyRulesDao As TmtStrategyRulesDao

    'VARIABLES
    Private Action As PrivaTo.Util.ActionForm
    ''' <summary>
    ''' Single date picker created in LoadValuesForms as a child of the grid and moved over
    ''' whichever SRL_FROM or SRL_TO cell is being edited.
    ''' </summary>
    Private Dtp As DateTimePicker
    ''' <summary>
    ''' Strategy view object: new in create mode, the caller's in edit mode; its STR_ID is copied
    ''' into oStrategy and so into every rule linked here.
    ''' </summary>
    Public o As VMT_STRATEGIES_VO1
    ''' <summary>
    ''' Entity that Save fills from the form; its STR_ID is set early so newly linked rules can
    ''' reference it before the strategy itself is saved.
    ''' </summary>
    Private oStrategy As TMT_STRATEGIES
    ''' <summary>
    ''' In-memory list of linked rules; the grid is bound to arrays built from it, so the list and
    ''' the grid rows share the same objects.
    ''' </summary>
    Private Rules As List(Of VMT_STRATEGY_RULES_VO1)
    ''' <summary>
    ''' False until the worker's completion handler has bound the combos; while False, task-type
    ''' changes are ignored and Link stays disabled, so the initial SelectedIndex = 0 cannot prompt
    ''' to delete rules.
    ''' </summary>
    Private FlatLoad As Boolean
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Filled on the worker thread and read on the UI thread only in RunWorkerCompleted.
    ''' </summary>
    Private TaskTypes As List(Of TMT_TASK_TYPES)
    Private StateTypes As List(Of ComboItemDto)
    ''' <summary>
    ''' Rules keyed by SRL_RULE_ID, used by Link to skip a rule already linked; Hashtable.Add throws
    ''' ArgumentException on a repeated key.
    ''' </summary>
    Dim hRules As New Hashtable

    ''' <summary>
    ''' SetResources runs right after InitializeComponent because it writes to the designer's
    ''' controls. Action decides whether o is a fresh view object or _o; any other Action value
    ''' leaves o as Nothing.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext, Action As PrivaTo.Util.ActionForm, Optional _o As VMT_STRATEGIES_VO1 = Nothing)
        InitializeComponent()
        ctx = _ctx

        Me.Action = Action
        SetResources()

        'ENTITY FRAME
        Context = New MaintenanceContext

        'DAOS
        Me.TmtStrategiesDao = New TmtStrategiesDao(Context)
        Me.TmtStrategyRulesDao = New TmtStrategyRulesDao(Context)

        oStrategy = New TMT_STRATEGIES
        Select Case Action
            Case Util.ActionForm.create
                o = New VMT_STRATEGIES_VO1
            Case Util.ActionForm.edit
                o = _o
        End Select
    End Sub

    ''' <summary>
    ''' Hides every column first; the following ApplyCustomStyleDColumn calls then handle the
    ''' sequence, rule name and two date columns with localized headers.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()
        For Each col As DataGridViewColumn In DataGridView1.Columns
            col.Visible = False
        Next
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView1.ApplyCustomStyleDColumn("SRL_SEQUENCE", GetResxMessage("TmtRuleSequenceLbl"), 60, 1)
        DataGridView1.ApplyCustomStyleDColumn("RUL_NAME", GetResxMessage("TmtRuleNameLbl"), 300, 2)
        DataGridView1.ApplyCustomStyleDColumn("SRL_FROM", GetResxMessage("TmtSrEffectiveDatesFromLbl"), 120, 3)
        DataGridView1.ApplyCustomStyleDColumn("SRL_TO", GetResxMessage("TmtSrEffectiveDatesToLbl"), 120, 4)
    End Sub

    ''' <summary>
    ''' Skipping the call while the worker is busy avoids the InvalidOperationException that
    ''' RunWorkerAsync throws on a running worker.
    ''' </summary>
    Sub StartWorker1()
        If BackgroundWorker1.IsBusy <> True Then
            ' Start the asynchronous operation.
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs off the UI thread and touches no controls. In create mode it reserves the new strategy
    ''' ID for both o and oStrategy. Rules is created here for every action, so LoadData and the
    ''' Link handler can add to it.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            If Action = Util.ActionForm.create Then
                o.STR_ID = Me.TmtStrategiesDao.GetUID
                oStrategy.STR_ID = o.STR_ID
            End If
            Rules = New List(Of VMT_STRATEGY_RULES_VO1)
            ' A failed load leaves TaskTypes or StateTypes as Nothing; its error reaches
            ' RunWorkerCompleted as e.Error, which shows it.
            TaskTypes = ServiceMaintenance.TmtTaskTypesGetByCList()
            StateTypes = ServiceMaintenance.TlyStateTypes()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork. Combos are bound and set to index 0 while FlatLoad is
    ''' still False, so the task-type handler does nothing yet. The Finally block enables Save and
    ''' restores the cursor even when loading failed.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            CmbTaskType.DataSource = TaskTypes.ToArray()
            CmbTaskType.DisplayMember = "TTT_NAME"
            CmbTaskType.ValueMember = "TTT_ID"
            CmbTaskType.SelectedIndex = 0

            CmbState.DataSource = StateTypes.ToArray()
            CmbState.DisplayMember = "Display"
            CmbState.ValueMember = "Value"
            CmbState.SelectedIndex = 0

            ' An empty list binding gives the grid its columns before styling; every later binding
            ' is an array.
            DataGridView1.DataSource = New List(Of VMT_STRATEGY_RULES_VO1)
            ApplyCustomStyleDG1()
            FlatLoad = True

            ' With FlatLoad now True, LoadData's SelectedValue change raises the task-type
            ' handler, but the grid has no rows yet, so no delete prompt appears.
            If Action = Util.ActionForm.edit Then
                LoadData()
            Else
                LblIdValue.Text = o.STR_ID
            End If

        Catch ex As Exception
            MessageBox.Show(If(e.Error, ex).Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            CmbTaskType.Focus()
            BtnSave.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Copies the edit-mode view object into the controls and loads its linked rules into both
    ''' Rules and hRules. The task type is set before any rule is bound. A strategy holding the same
    ''' rule ID twice makes hRules.Add throw, and the caller's Catch shows that error.
    ''' </summary>
    Private Sub LoadData()
        oStrategy.STR_ID = o.STR_ID
        LblIdValue.Text = o.STR_ID
        CmbTaskType.SelectedValue = o.STR_TASK_TYPE_ID
        TxtName.Text = o.STR_NAME
        TxtDescription.Text = o.STR_DESCRIPTION
        CmbState.SelectedValue = o.STR_STATE
        For Each ru As VMT_STRATEGY_RULES_VO1 In Me.TmtStrategyRulesDao.GetByStrategyId(o.STR_ID)
            Rules.Add(ru)
            hRules.Add(ru.SRL_RULE_ID, ru)
        Next

        ' Bound in the order the DAO returns; Up and Down expect row index + 1 to equal
        ' SRL_SEQUENCE.
        DataGridView1.DataSource = Rules.ToArray()
        RuleBtns()
    End Sub

    Private Sub StateInactive()
        Try
            Dim Confirm As Boolean = True

            Dim App As String = ""

            If Not Confirm Then
                MessageBox.Show(App, GetResxMessage("TmtStrategiesMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Fills each caption from the resource strings; LoadValuesForms later replaces the form text
    ''' with a create or edit title.
    ''' </summary>
    Private Sub SetResources()
        Me.Text = GetResxMessage("TmtStrategiesNameFrm")

        BtnSave.Text = GetResxMessage("AppSaveBtn")
        BtnClose.Text = GetResxMessage("AppCloseBtn")

        GrpStrategy.Text = GetResxMessage("TmtStrategiesGrp")
        LblTaskType.Text = GetResxMessage("TmtTaskTypeNameLbl")
        LblName.Text = GetResxMessage("TmtStrategiesNameLbl")
        LblDescription.Text = GetResxMessage("TmtStrategiesDescriptionLbl")
        LblId.Text = GetResxMessage("TmtStrategiesIdLbl")
        LblOwner.Text = GetResxMessage("TmtOwnerNameLbl")
        LblDepot.Text = GetResxMessage("TmtDepotNameLbl")
        LblState.Text = GetResxMessage("TmtStrategiesStateLbl")

        GrpRules.Text = GetResxMessage("TmtRulesGrp")
        BtnEdit.Text = GetResxMessage("AppEditBtn")
        BtnLink.Text = GetResxMessage("AppLinkBtn")
        BtnUnlink.Text = GetResxMessage("AppUnlinkBtn")
        BtnUp.Text = GetResxMessage("AppUpRowLbl")
        BtnDown.Text = GetResxMessage("AppDownRowLbl")

        LblPathMenu.Text = GetResxMessage("TmtStrategiesPathMenuLbl")
    End Sub

    ''' <summary>
    ''' Called from Load before the worker starts. The picker is added to the grid's own Controls,
    ''' so its Location uses the same coordinates as GetCellDisplayRectangle. RuleBtns here runs
    ''' with FlatLoad False, so Link starts disabled.
    ''' </summary>
    Private Sub LoadValuesForms()
        Try
            Dtp = New DateTimePicker
            Dtp.Format = DateTimePickerFormat.Short
            Dtp.Visible = False
            Dtp.Width = 100
            DataGridView1.Controls.Add(Dtp)
            RuleBtns()
            LblOwnerValue.Text = ctx.Owner.OWN_NAME
            LblDepotValue.Text = ctx.Depot.DPT_NAME
            AddHandler Dtp.ValueChanged, AddressOf DptFrom_ValueChanged

            Select Case Action
                Case Util.ActionForm.create
                    Text = GetResxMessage("TmtStrategiesTitleCreateLbl")
                    LblTitle.Text = GetResxMessage("TmtStrategiesTitleCreateLbl")
                Case Util.ActionForm.edit
                    Text = GetResxMessage("TmtStrategiesTitleEditLbl")
                    LblTitle.Text = GetResxMessage("TmtStrategiesTitleEditLbl")
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Edit and Unlink need at least one grid row. Link needs loading to have finished and a task
    ''' type other than "0", because AddTmtRulesForm is opened for the selected task type.
    ''' </summary>
    Private Sub RuleBtns()
        If DataGridView1.Rows.Count > 0 Then
            BtnEdit.Enabled = True
            BtnUnlink.Enabled = True
        Else
            BtnEdit.Enabled = False
            BtnUnlink.Enabled = False
        End If
        If FlatLoad AndAlso CmbTaskType.SelectedValue <> "0" Then
            BtnLink.Enabled = True
        Else
            BtnLink.Enabled = False
        End If
    End Sub

#Region "EVENTS"
    ''' <summary>
    ''' Save stays disabled and the wait cursor shows until RunWorkerCompleted's Finally block
    ''' restores them.
    ''' </summary>
    Private Sub CreateEditTmtStrategiesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            FlatLoad = False
            BtnSave.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            LoadValuesForms()
            StartWorker1()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Removes the selected rule from hRules, Rules and the database, closes the sequence gap
    ''' behind it, then rebinds sorted. The object and index are read before rebinding, while
    ''' DataBoundItem still refers to the old array.
    ''' </summary>
    Private Sub BtnUnlink_Click(sender As Object, e As EventArgs) Handles BtnUnlink.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            Dim vO As VMT_STRATEGY_RULES_VO1 = DataGridView1.SelectedRows(0).DataBoundItem
            Dim iDx As Integer = DataGridView1.SelectedRows(0).Index
            hRules.Remove(vO.SRL_RULE_ID)
            TmtStrategyRulesDao.Delete(vO.SRL_ID, ctx.UserName)
            Rules.Remove(vO)
            ' Rows are still bound to the old array here, so indexes iDx + 1 up to the new count
            ' are exactly the rows after the removed one. Example: unlinking sequence 2 of 1..4
            ' renumbers 3 and 4 as 2 and 3 in the grid and in the database.
            For i As Integer = iDx + 1 To Rules.Count
                Dim vO2 As VMT_STRATEGY_RULES_VO1 = DataGridView1.Rows(i).DataBoundItem
                vO2.SRL_SEQUENCE -= 1
                TmtStrategyRulesDao.UpdateSequence(vO2.SRL_ID, vO2.SRL_SEQUENCE, ctx.UserName)
            Next

            TmtStrategyRulesDao.Unlink(vO.SRL_ID, ctx.UserName)
            ' Sorting by SRL_SEQUENCE keeps row index + 1 equal to the sequence for Up and Down.
            DataGridView1.DataSource = Rules.OrderBy(Function(r) r.SRL_SEQUENCE).ToArray()
            RuleBtns()
        End If

    End Sub

    ''' <summary>
    ''' Opens AddTmtRulesForm for the selected task type. Its ShowDialog here returns the chosen
    ''' rule view object, which is used only when the dialog result is OK.
    ''' </summary>
    Private Sub BtnLink_Click(sender As Object, e As EventArgs) Handles BtnLink.Click
        Dim WProc As New AddTmtRulesForm(ctx, Util.ActionForm.create, CmbTaskType.SelectedValue, Nothing)
        Dim vO As VMT_STRATEGY_RULES_VO1 = WProc.ShowDialog
        If WProc.DialogResult = DialogResult.OK Then

            ' A rule already in hRules is ignored without a message, so one rule links at most
            ' once per strategy.
            If Not hRules.Contains(vO.SRL_RULE_ID) Then
                Dim Model As New TMT_STRATEGY_RULES
                ' The new row gets a fresh ID under oStrategy's STR_ID and is written by Create
                ' below, in create mode as well, before the strategy itself is saved.
                Model.SRL_ID = TmtStrategyRulesDao.GetUID
                Model.SRL_STRATEGY_ID = oStrategy.STR_ID
                Model.SRL_RULE_ID = vO.SRL_RULE_ID
                ' Appends at the end: with three rows the new rule gets sequence 4.
                Model.SRL_SEQUENCE = DataGridView1.Rows.Count + 1
                Model.SRL_FROM = vO.SRL_FROM
                Model.SRL_TO = vO.SRL_TO
                Model.SRL_DELETED = "N"

                ' Gives the grid object the persisted ID and sequence, so later Unlink, Edit, Up
                ' and Down calls address the right database row.
                With vO
                    .SRL_ID = vO.SRL_ID
                    .SRL_ID = Model.SRL_ID
                    .SRL_STRATEGY_ID = Model.SRL_STRATEGY_ID
                    .SRL_RULE_ID = Model.SRL_RULE_ID
                    .RUL_NAME = vO.RUL_NAME
                    .SRL_SEQUENCE = Model.SRL_SEQUENCE
                    .SRL_FROM = vO.SRL_FROM
                    .SRL_TO = vO.SRL_TO
                End With

                Rules.Add(vO)
                hRules.Add(vO.SRL_RULE_ID, vO)
                TmtStrategyRulesDao.Create(Model, ctx.UserName)
                DataGridView1.DataSource = Rules.OrderBy(Function(r) r.SRL_SEQUENCE).ToArray()
                RuleBtns()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes every bound rule through the DAO, then empties Rules, hRules and the grid; used only
    ''' by the task-type handler after the user confirms.
    ''' </summary>
    Private Sub DeleteRules()
        For Each row As DataGridViewRow In DataGridView1.Rows
            Dim vO As VMT_STRATEGY_RULES_VO1 = row.DataBoundItem
            TmtStrategyRulesDao.Delete(vO.SRL_ID, ctx.UserName)
        Next
        Rules.Clear()
        hRules.Clear()
        DataGridView1.DataSource = Rules.ToArray()
    End Sub

    ''' <summary>
    ''' Ignored until FlatLoad is set. When rules are linked, the user must confirm before they are
    ''' deleted; answering No keeps them. RuleBtns then re-evaluates Link for the new task type.
    ''' </summary>
    Private Sub CmbTaskType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTaskType.SelectedIndexChanged
        If FlatLoad AndAlso CmbTaskType.SelectedValue IsNot Nothing Then
            If DataGridView1.Rows.Count > 0 Then
                If MessageBox.Show(GetResxMessage("TmtStrategiesTaskTypesChangeAlert"), GetResxMessage("TmtStrategiesMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    DeleteRules()
                End If
            End If
            RuleBtns()
        End If
    End Sub

    ''' <summary>
    ''' Collects every failing check into one message, one line each, and shows it once. A rule row
    ''' fails when its sequence is empty or 0, and is reported with a 1-based row number: the first
    ''' row shows (1). If a check throws, the empty Catch lets the function end without Return, so
    ''' it yields False with no message.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim Validate As Boolean = True
        Dim App As String = ""
        Try
            Me.Cursor = Cursors.WaitCursor
            If CmbTaskType.SelectedValue = 0 Then
                App += GetResxMessage("TmtStrategiesTaskTypeAlert") + ControlChars.Lf
                Validate = False
            End If
            If TxtName.Text.Trim = "" Then
                App += GetResxMessage("TmtStrategiesNameAlert") + ControlChars.Lf
                Validate = False
            End If
            If TxtDescription.Text.Trim = "" Then
                App += GetResxMessage("TmtStrategiesDescriptionAlert") + ControlChars.Lf
                Validate = False
            End If
            If CmbState.SelectedValue = "" Then
                App += GetResxMessage("TmtStrategiesStateAlert") + ControlChars.Lf
                Validate = False
            End If

            If DataGridView1.Rows.Count > 0 Then

                For Each row As DataGridViewRow In DataGridView1.Rows
                    If row.Cells("SRL_SEQUENCE").Value = Nothing Or row.Cells("SRL_SEQUENCE").Value = 0 Then
                        App += GetResxMessage("TmtStrategyRulesSequenceAlert") + "(" + (row.Index + 1).ToString + ")" + ControlChars.Lf
                        Validate = False
                    End If
                Next

            End If

            If Not Validate Then
                MessageBox.Show(App, GetResxMessage("TmtStrategiesMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
            End If
            Return Validate
        Catch ex As Exception
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Copies the form and the context's owner and depot into oStrategy, then creates or updates it
    ''' according to Action and commits the shared Context. Exceptions reach BtnSave_Click, which
    ''' shows them.
    ''' </summary>
    Private Sub Save()
        Try
            oStrategy.STR_ID = o.STR_ID
            oStrategy.STR_TASK_TYPE_ID = CmbTaskType.SelectedValue
            oStrategy.STR_NAME = TxtName.Text
            oStrategy.STR_DESCRIPTION = TxtDescription.Text.Trim
            oStrategy.STR_OWNER_ID = ctx.Owner.OWN_ID
            oStrategy.STR_DEPOT_ID = ctx.Depot.DPT_ID
            oStrategy.STR_STATE = CmbState.SelectedValue

            Select Case Action
                Case Util.ActionForm.create
                    Me.TmtStrategiesDao.Create(oStrategy, ctx.UserName)
                Case Util.ActionForm.edit
                    Me.TmtStrategiesDao.Update(oStrategy, ctx.UserName)
            End Select
            Context.SaveChanges()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Validates, asks for confirmation with a create or edit message, saves, reports success and
    ''' closes with DialogResult.OK. Any error is shown and the form stays open.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        Try
            If ValidateForm() Then
                Dim Msg As String = IIf(Action = Util.ActionForm.create, GetResxMessage("TmtStrategiesMsgBoxConfirm1Alert"), GetResxMessage("TmtStrategiesMsgBoxConfirm2Alert"))

                If MessageBox.Show(Msg, GetResxMessage("TmtDepotsMsgBoxConfirmAlert"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    ' Each bound rule view object is marked Unchanged in Context, so the
                    ' SaveChanges in Save does not insert or update these objects.
                    For Each row As DataGridViewRow In DataGridView1.Rows
                        Dim vO As VMT_STRATEGY_RULES_VO1 = row.DataBoundItem
                        Context.Entry(Of VMT_STRATEGY_RULES_VO1)(vO).State = Data.Entity.EntityState.Unchanged
                    Next

                    Save()

                    Select Case Action
                        Case Util.ActionForm.create
                            MessageBox.Show(GetResxMessage("TmtStrategiesCreatedAlert"), GetResxMessage("TmtDepotsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                        Case Util.ActionForm.edit
                            MessageBox.Show(GetResxMessage("TmtStrategiesEditedAlert"), GetResxMessage("TmtDepotsMsgBoxConfirmAlert"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                    End Select

                    DialogResult = DialogResult.OK
                    Close()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Only while the grid has focus and a date column is edited, the picker is moved onto the cell
    ''' and shown. It starts from the cell's date or, if the rule has none, from GetCurrentDate. Any
    ''' other cell hides it.
    ''' </summary>
    Private Sub DataGridView1_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DataGridView1.CellBeginEdit
        Try
            If DataGridView1.Focused AndAlso (DataGridView1.Columns(e.ColumnIndex).Name = "SRL_FROM" Or DataGridView1.Columns(e.ColumnIndex).Name = "SRL_TO") Then
                Dtp.Location = DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False).Location
                Dtp.Visible = True
                Dim vO As VMT_STRATEGY_RULES_VO1 = DataGridView1.Rows(e.RowIndex).DataBoundItem
                If vO.SRL_FROM IsNot Nothing AndAlso DataGridView1.Columns(e.ColumnIndex).Name = "SRL_FROM" Then
                    Dtp.Value = DataGridView1.CurrentCell.Value
                ElseIf vO.SRL_TO IsNot Nothing AndAlso DataGridView1.Columns(e.ColumnIndex).Name = "SRL_TO" Then
                    Dtp.Value = DataGridView1.CurrentCell.Value
                Else
                    Dtp.Value = GetCurrentDate(Context)
                End If
            Else
                Dtp.Visible = False
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Stores the picker's date without its time part, then copies the whole rule view object into
    ''' a new TMT_STRATEGY_RULES through CopyObject and updates it at once, so date changes do not
    ''' wait for Save.
    ''' </summary>
    Private Sub DataGridView1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        Try
            If DataGridView1.Focused AndAlso (DataGridView1.Columns(e.ColumnIndex).Name = "SRL_FROM" Or DataGridView1.Columns(e.ColumnIndex).Name = "SRL_TO") Then
                DataGridView1.CurrentCell.Value = Dtp.Value.Date
                Dim vO As VMT_STRATEGY_RULES_VO1 = DataGridView1.Rows(e.RowIndex).DataBoundItem
                Dim Model As New TMT_STRATEGY_RULES
                Model = CopyObject(vO, Model)
                Me.TmtStrategyRulesDao.Update(Model, ctx.UserName)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the picker into the current cell as its short-format text while the user picks;
    ''' CellEndEdit later replaces it with the date value.
    ''' </summary>
    Private Sub DptFrom_ValueChanged(sender As System.Object, e As System.EventArgs)
        DataGridView1.CurrentCell.Value = Dtp.Text
    End Sub

    ''' <summary>
    ''' Reflection copy matching properties by name. For each readable source property whose type
    ''' name lacks "Collection", every writable destination property of the same name gets its
    ''' value. A value the destination rejects, such as a mismatched type, is skipped without error.
    ''' Unmatched properties keep their values, and dst itself is returned.
    ''' </summary>
    Private Function CopyObject(ByVal src As Object, ByVal dst As Object) As Object
        For Each pSource As Reflection.PropertyInfo In src.GetType.GetProperties
            If pSource.CanRead And Not pSource.PropertyType.Name.Contains("Collection") Then
                For Each pDestination As Reflection.PropertyInfo In dst.GetType.GetProperties
                    If pSource.Name = pDestination.Name AndAlso pDestination.CanWrite Then
                        Try
                            pDestination.SetValue(dst, pSource.GetValue(src, Nothing), Nothing)
                        Catch : End Try
                    End If
                Next
            End If
        Next
        Return dst
    End Function

    ''' <summary>
    ''' Lets the user replace the selected row's rule and dates while keeping its SRL_ID and
    ''' sequence. A non-Nothing result from the dialog is taken as confirmation.
    ''' </summary>
    Private Sub BtnEdit_Click(ByVal sender As System.Object, e As EventArgs) Handles BtnEdit.Click
        If DataGridView1.SelectedRows.Count > 0 Then

            Dim vO As VMT_STRATEGY_RULES_VO1 = DataGridView1.SelectedRows(0).DataBoundItem

            Dim WProc As New AddTmtRulesForm(ctx, Util.ActionForm.edit, CmbTaskType.SelectedValue, vO)
            Dim n As VMT_STRATEGY_RULES_VO1 = WProc.ShowDialog
            If n IsNot Nothing Then
                Dim Model As New TMT_STRATEGY_RULES With {.SRL_ID = vO.SRL_ID, .SRL_STRATEGY_ID = oStrategy.STR_ID, .SRL_RULE_ID = n.SRL_RULE_ID, .SRL_SEQUENCE = vO.SRL_SEQUENCE, .SRL_FROM = n.SRL_FROM, .SRL_TO = n.SRL_TO, .SRL_DELETED = "N"}

                ' The old entries are removed first, so hRules.Add succeeds when the rule ID is
                ' unchanged. A rule ID already linked by another row makes Add throw
                ' ArgumentException.
                Rules.Remove(vO)
                hRules.Remove(vO.SRL_RULE_ID)

                With n
                    .SRL_ID = n.SRL_ID
                    .SRL_ID = Model.SRL_ID
                    .SRL_STRATEGY_ID = Model.SRL_STRATEGY_ID
                    .SRL_RULE_ID = Model.SRL_RULE_ID
                    .RUL_NAME = n.RUL_NAME
                    .SRL_SEQUENCE = Model.SRL_SEQUENCE
                    .SRL_FROM = n.SRL_FROM
                    .SRL_TO = n.SRL_TO
                End With

                Rules.Add(n)
                hRules.Add(n.SRL_RULE_ID, n)
                TmtStrategyRulesDao.Update(Model, ctx.UserName)
                ' Bound in sequence order, as Up and Down read it: the edited rule was added at
                ' the end of Rules, and Up and Down reorder only the bound array.
                DataGridView1.DataSource = Rules.OrderBy(Function(r) r.SRL_SEQUENCE).ToArray()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sorts the grid's currently bound array in place by SRL_SEQUENCE with an exchange sort and
    ''' returns that same array; sequences 2, 1, 3 become 1, 2, 3. DataSource must be an array, as
    ''' every rule binding is; otherwise the cast fails, the error is shown and Nothing is returned.
    ''' </summary>
    Private Function OrderDgv() As VMT_STRATEGY_RULES_VO1()
        Dim aux As VMT_STRATEGY_RULES_VO1
        Try
            Dim v As VMT_STRATEGY_RULES_VO1() = DataGridView1.DataSource
            For i As Integer = 0 To v.Count - 1
                For j As Integer = i + 1 To v.Count - 1
                    If (v(j).SRL_SEQUENCE < v(i).SRL_SEQUENCE) Then
                        aux = v(i)
                        v(i) = v(j)
                        v(j) = aux
                    End If
                Next
            Next
            Return v
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Swaps the selected rule's sequence with the row above, saves both, then re-sorts and
    ''' reselects the moved rule. Example: row index 2 with sequence 3 gets 2, and the row at index
    ''' 1 gets 3; after sorting, the moved rule sits at index 1. Sequence 1 is already first, so
    ''' nothing happens.
    ''' </summary>
    Private Sub BtnUp_Click(sender As Object, e As EventArgs) Handles BtnUp.Click
        Try
            If DataGridView1.SelectedRows.Count > 0 Then
                Dim vO As VMT_STRATEGY_RULES_VO1 = DataGridView1.SelectedRows(0).DataBoundItem
                Dim iDx As Integer = DataGridView1.SelectedRows(0).Index
                If vO.SRL_SEQUENCE > 1 Then
                    Dim vO2 As VMT_STRATEGY_RULES_VO1 = DataGridView1.Rows(iDx - 1).DataBoundItem
                    vO.SRL_SEQUENCE -= 1
                    vO2.SRL_SEQUENCE += 1
                    TmtStrategyRulesDao.UpdateSequence(vO.SRL_ID, vO.SRL_SEQUENCE, ctx.UserName)
                    TmtStrategyRulesDao.UpdateSequence(vO2.SRL_ID, vO2.SRL_SEQUENCE, ctx.UserName)

                    ' OrderDgv returns the same array it sorted, so Invalidate and Refresh make
                    ' the grid repaint the swapped rows.
                    DataGridView1.DataSource = OrderDgv()
                    DataGridView1.Invalidate()
                    DataGridView1.Refresh()
                    DataGridView1.Rows(iDx - 1).Selected = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Mirror of Up: a rule whose sequence equals the row count is last and stays put. Otherwise it
    ''' swaps with the row below; for example, sequence 1 of 3 becomes 2 and the next row becomes 1.
    ''' </summary>
    Private Sub BtnDown_Click(sender As Object, e As EventArgs) Handles BtnDown.Click
        Try
            If DataGridView1.SelectedRows.Count > 0 Then
                Dim vO As VMT_STRATEGY_RULES_VO1 = DataGridView1.SelectedRows(0).DataBoundItem
                Dim iDx As Integer = DataGridView1.SelectedRows(0).Index
                If vO.SRL_SEQUENCE < DataGridView1.Rows.Count Then
                    Dim vO2 As VMT_STRATEGY_RULES_VO1 = DataGridView1.Rows(iDx + 1).DataBoundItem
                    vO.SRL_SEQUENCE += 1
                    vO2.SRL_SEQUENCE -= 1
                    TmtStrategyRulesDao.UpdateSequence(vO.SRL_ID, vO.SRL_SEQUENCE, ctx.UserName)
                    TmtStrategyRulesDao.UpdateSequence(vO2.SRL_ID, vO2.SRL_SEQUENCE, ctx.UserName)
                    DataGridView1.DataSource = OrderDgv()
                    DataGridView1.Invalidate()
                    DataGridView1.Refresh()
                    DataGridView1.Rows(iDx + 1).Selected = True
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
#End Region

End Class
