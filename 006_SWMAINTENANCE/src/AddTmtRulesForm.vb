' Shows a dialog for creating or editing a rule entry that has an optional start and end date, and
' hands the result back to the caller. The constructor stores the context, the action and the task
' type, then starts from a new record for CREATE or from the passed record for EDIT. On load, Save
' is disabled and a background worker is started; its completion handler fills the controls and
' turns Save back on. Save validates the controls and writes the rule and dates into the record.
' The overloaded ShowDialog returns that record only when the dialog closed with OK.
Imports SW_MTCE_OBJECTS
Imports PrivaTo
Imports FensaLia
Imports SW_SERVICEFACADE.Service
Imports SW_MTCE_FAULTFINDER
Imports System.ComponentModel

Public Class AddTmtRulesForm
#Region "Variables"
    Private ctx As SecurityContext
    Private Context As MaintenanceContext
    Private o As VMT_STRATEGY_RULES_VO1
    Private oRule As TMT_RULES
    Private ServiceMaintenance As IService = New Service
    Private Action As Util.ActionForm
    Private TaskTypeId As Long
#End Region

#Region "Init"
    ''' <summary>
    ''' For an Action other than CREATE or EDIT, the record stays Nothing.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext, Action As Util.ActionForm, TaskTypeId As Long, Optional _o As VMT_STRATEGY_RULES_VO1 = Nothing)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.ctx = _ctx
        Me.Action = Action
        Me.TaskTypeId = TaskTypeId
        SetResources()
        Select Case Action
            Case Util.ActionForm.CREATE
                Me.o = New VMT_STRATEGY_RULES_VO1
            Case Util.ActionForm.EDIT
                Me.o = _o
        End Select
    End Sub
    ''' <summary>
    ''' Name forms from messages resources
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetResources()
        ' This sets the form's Name property, not its caption; LoadValuesForms sets the caption
        ' and the title label.
        Me.Name = GetResxMessage("TmtAddRulesNameFrm")
        Me.BtnSave.Text = GetResxMessage("AppSaveBtn")
        Me.BtnClose.Text = GetResxMessage("AppCloseBtn")
        Me.LblRule.Text = GetResxMessage("TmtRuleNameLbl")
        Me.LblFrom.Text = GetResxMessage("TmtStrategyRulesFromLbl")
        Me.LblTo.Text = GetResxMessage("TmtStrategyRulesToLbl")
        Me.LblPathMenu.Text = GetResxMessage("TmtStrategyRulesPathMenuLbl")
    End Sub
#End Region

#Region "BackgroundWorker"
    ''' <summary>
    ''' Used only to delay filling the controls until after Load has finished.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As New BackgroundWorker

    ''' <summary>
    ''' RunWorkerAsync raises InvalidOperationException if the worker is already busy, so a second
    ''' start request is ignored.
    ''' </summary>
    Public Sub StartWorker1()
        ' Start only when the background worker is not running any operation
        If BackgroundWorker1.IsBusy Then
        Else
            ' Start to execute asynchronous operation managed by the member background worker
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub
    ''' <summary>
    ''' Occurs when the Member background worker execute run worker async command
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' No background work is done here; all control updates happen in RunWorkerCompleted, which
        ' runs back on the thread that started the worker.
        Try

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Invoked when the execute asynchronous operation has complete
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' The Finally block re-enables Save and resets the cursor even when loading rethrows, so
        ' the form is not left locked.
        Try
            ' Invoke load components method
            If (Action = Util.ActionForm.EDIT) Then
                LoadData()
            Else
                ' In create mode there is no stored data, so both date pickers start enabled.
                BtnsFrom(1)
                BtnsTo(1)
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Enable main form controls 
            Me.BtnSave.Enabled = True
            ' Restore default cursor
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Methods"
    ''' <summary>
    ''' Mode 1 turns the bound on: the picker is enabled and the remove button is shown. Mode 2
    ''' turns it off. Any other value leaves the controls unchanged. ValidateForm and BtnSave_Click
    ''' read the picker's Enabled state to tell whether a start date exists.
    ''' </summary>
    Private Sub BtnsFrom(ByVal Action As Long)
        Select Case Action
            Case 1
                Me.BtnAddFrom.Visible = False
                Me.BtnFromSupr.Visible = True
                Me.DtpFrom.Enabled = True
            Case 2
                Me.BtnAddFrom.Visible = True
                Me.BtnFromSupr.Visible = False
                Me.DtpFrom.Enabled = False
        End Select
    End Sub

    Private Sub BtnsTo(ByVal Action As Long)
        Select Case Action
            Case 1
                Me.BtnAddTo.Visible = False
                Me.BtnToSupr.Visible = True
                Me.DtpTo.Enabled = True
            Case 2
                Me.BtnAddTo.Visible = True
                Me.BtnToSupr.Visible = False
                Me.DtpTo.Enabled = False
        End Select
    End Sub
    ''' <summary>
    ''' Builds oRule with only RUL_ID set, so Save writes the existing rule id back unchanged. The
    ''' rule buttons are hidden, so the rule cannot be swapped in edit mode.
    ''' </summary>
    Private Sub LoadData()
        Try
            oRule = New TMT_RULES
            oRule.RUL_ID = o.SRL_RULE_ID
            Me.BtnRules.Visible = False
            Me.BtnRulesSupr.Visible = False
            Me.LblRuleValue.Text = o.RUL_NAME

            ' A null SRL_FROM means no start bound, so the picker is disabled rather than given a
            ' value.
            If (o.SRL_FROM IsNot Nothing) Then
                BtnsFrom(1)
                Me.DtpFrom.Value = o.SRL_FROM
            Else
                BtnsFrom(2)
            End If

            If (o.SRL_TO IsNot Nothing) Then
                BtnsTo(1)
                Me.DtpTo.Value = o.SRL_TO
            Else
                BtnsTo(2)
            End If


        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Both buttons are hidden first, so exactly one ends up visible for 1 or 2, and neither is
    ''' visible for any other value.
    ''' </summary>
    Private Sub ShowCharBtns(ByVal ActionShow As Long)
        Try
            Me.BtnRules.Visible = False
            Me.BtnRulesSupr.Visible = False

            Select Case ActionShow
                Case 1
                    Me.BtnRules.Visible = True
                Case 2
                    Me.BtnRulesSupr.Visible = True
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub LoadValuesForms()
        Try
            Select Case Action
                Case Util.ActionForm.CREATE
                    Me.Text = Util.GetResxMessage("TmtStrategyRulesTitleCreateLbl")
                    Me.LblTitle.Text = Util.GetResxMessage("TmtStrategyRulesTitleCreateLbl")
                Case Util.ActionForm.EDIT
                    Me.Text = Util.GetResxMessage("TmtStrategyRulesTitleEditLbl")
                    Me.LblTitle.Text = Util.GetResxMessage("TmtStrategyRulesTitleEditLbl")
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BtnRules_Click(sender As Object, e As EventArgs) Handles BtnRules.Click
        Try
            ' The picker is shown modally. Its ShowDialog result is accepted only if it is
            ' non-null and the picker's DialogResult is OK. After that, only the remove button
            ' stays visible until the rule is cleared.
            Using TmtRulesForm As FindTmtRulesForm = New FindTmtRulesForm(Me.ctx, Me.TaskTypeId)
                oRule = TmtRulesForm.ShowDialog()
                If oRule IsNot Nothing AndAlso TmtRulesForm.DialogResult = DialogResult.OK Then
                    LblRuleValue.Text = oRule.RUL_NAME
                    ShowCharBtns(2)
                Else
                    ShowCharBtns(1)
                End If
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shadows Form.ShowDialog, so callers get the record or Nothing instead of a DialogResult.
    ''' </summary>
    Public Overloads Function ShowDialog() As VMT_STRATEGY_RULES_VO1
        If MyBase.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return Nothing
        Return o
    End Function

    ''' <summary>
    ''' Collects every failing check into one message box instead of stopping at the first. For
    ''' example, with From enabled and To disabled, only the Period2 alert is added. With both
    ''' disabled, the date checks pass and the entry has no bounds.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim r As Boolean = True
        Dim msg As String = ""
        Try
            'Activate wait cursor
            Me.Cursor = Cursors.WaitCursor
            If (LblRuleValue.Text = "") Then
                msg &= GetResxMessage("TmtStrategyRulesRuleAlert") & vbLf
                r = False
            End If
            If (DtpFrom.Enabled = False) And (DtpTo.Enabled = True) Then
                msg &= GetResxMessage("TmtStrategyRulesPeriod1Alert") & vbLf
                r = False
            End If
            If (DtpFrom.Enabled = True) And (DtpTo.Enabled = False) Then
                msg &= GetResxMessage("TmtStrategyRulesPeriod2Alert") & vbLf
                r = False
            End If
            If (DtpFrom.Enabled = True) And (DtpTo.Enabled = True) Then
                ' Uses <=, so equal dates fail. From 1 March and To 1 March is rejected; To must
                ' be strictly later.
                If (Me.DtpTo.Value <= Me.DtpFrom.Value) Then
                    msg &= GetResxMessage("TmtSrEffectiveDatesMsg1Alert") & vbLf
                    r = False
                End If
            End If

            'Mostrar los mensajes de error
            If (r = False) Then
                System.Windows.Forms.MessageBox.Show(msg, Util.GetResxMessage("TmtStrategyRulesMsgBoxNotValidAlert"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If

            Return r
        Catch ex As Exception
        Finally
            'Regresa el cursor
            Me.Cursor = Cursors.Default
        End Try
    End Function
#End Region

#Region "Events"

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        ' dt is never assigned, so it holds no value. A disabled picker therefore stores no date.
        Dim dt As Nullable(Of DateTime)
        If (ValidateForm()) Then
            ' oRule comes from LoadData in edit mode or from the picker in create mode. The
            ' empty-label check in ValidateForm blocks saving after the rule has been cleared.
            o.SRL_RULE_ID = oRule.RUL_ID
            o.RUL_NAME = LblRuleValue.Text
            o.SRL_FROM = IIf(DtpFrom.Enabled, DtpFrom.Value, dt)
            o.SRL_TO = IIf(DtpTo.Enabled, DtpTo.Value, dt)
            ' Setting DialogResult to OK is what makes the ShowDialog overload return the record.
            DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ' The record is cleared on close, and ShowDialog returns Nothing because the result is
        ' Cancel.
        Me.o = Nothing
        Me.Close()
    End Sub

    Private Sub BtnFromSupr_Click(sender As Object, e As EventArgs) Handles BtnFromSupr.Click
        Me.BtnsFrom(2)
    End Sub

    Private Sub BtnToSupr_Click(sender As Object, e As EventArgs) Handles BtnToSupr.Click
        Me.BtnsTo(2)
    End Sub

    Private Sub AddTmtRulesForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            'Start wait cursor
            Me.Cursor = Cursors.WaitCursor
            ' Save stays disabled until the worker's completion handler has run, so it cannot fire
            ' before the edit data is in the controls.
            Me.BtnSave.Enabled = False
            LoadValuesForms()
            StartWorker1()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnRulesSupr_Click(sender As Object, e As EventArgs) Handles BtnRulesSupr.Click
        ' Clearing the label, not just oRule, is what makes ValidateForm reject saving until
        ' another rule is picked.
        Me.oRule = Nothing
        Me.LblRuleValue.Text = ""
        ShowCharBtns(1)
    End Sub

    Private Sub BtnAddFrom_Click(sender As Object, e As EventArgs) Handles BtnAddFrom.Click
        ' Re-enables the start picker with whatever value it last held.
        Me.BtnsFrom(1)
    End Sub

    Private Sub BtnAddTo_Click(sender As Object, e As EventArgs) Handles BtnAddTo.Click
        Me.BtnsTo(1)
    End Sub
#End Region

End Class
