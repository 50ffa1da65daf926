' Creates or edits one rating task through a maximized form. The constructor stores the security
' context, the mode and an optional data row, then calls SetResources, which sets captions and
' binds both combo boxes with a "-" entry at index 0. The Load handler either builds a new value
' object stamped with the context's depot and owner, or copies the row into the controls. Save
' validates the controls, asks for confirmation, copies them into the shared field o, and calls
' the service to insert or update. After an insert the form is reset for another entry; after an
' update it closes.
Imports SW_MAINTENANCE_OBJECTS

Public Class CreateEditRatingTaskForm

    ''' <summary>
    ''' Supplies the depot and owner IDs for new records and the user name passed to every insert
    ''' and update.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private service As IService
    ''' <summary>
    ''' Chosen once in the constructor; SetResources, Load and BtnSave_Click all branch on it, and
    ''' any value other than CREATE is handled as an edit.
    ''' </summary>
    Private action As ActionForm
    ''' <summary>
    ''' Shared between Load and BtnSave_Click; in create mode it is replaced by CreateObject on load
    ''' and again after each successful insert.
    ''' </summary>
    Private o As VMT_RATING_TASKS_VO1 = New VMT_RATING_TASKS_VO1
    ''' <summary>
    ''' Read only on the edit path of Load; in create mode it stays Nothing and is never touched.
    ''' </summary>
    Private _Row As DataRow = Nothing

    ''' <summary>
    ''' service and action are assigned before SetResources because it calls the service for both
    ''' combo lists and branches on action.
    ''' </summary>
    Public Sub New(ByRef ctx As FensaLia.SecurityContext, action As ActionForm, Optional Row As DataRow = Nothing)
        InitializeComponent()
        WindowState = FormWindowState.Maximized
        service = New Service()
        Me.ctx = ctx
        Me.action = action
        _Row = Row
        SetResources()

    End Sub

    ''' <summary>
    ''' Only the depot and owner are set here; every other field is filled from the controls in
    ''' BtnSave_Click just before the insert.
    ''' </summary>
    Private Sub CreateObject()
        o = New VMT_RATING_TASKS_VO1
        o.RTSK_DEPOT_ID = ctx.Depot.DPT_ID
        o.RTSK_OWNER_ID = ctx.Owner.OWN_ID
    End Sub

    ''' <summary>
    ''' Runs after the constructor, so both combo boxes are already bound when their SelectedValue
    ''' is set from the row's IDs.
    ''' </summary>
    Private Sub CreateEditQualityStatesForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' On the create path no control is filled, so the combos keep the placeholder chosen
            ' in SetResources.
            If action = ActionForm.CREATE Then
                CreateObject()
            Else
                ' The row values are converted implicitly. A DBNull or an unconvertible value
                ' throws, the catch below shows the message, and any fields after it stay
                ' unfilled. The ID is read first, so Save still updates this record. In edit mode
                ' CreateObject is never called, so o carries only RTSK_ID from the row plus
                ' whatever BtnSave copies from the form.
                o.RTSK_ID = _Row("RTSK_ID")
                TxtEachQty.Text = _Row("RTSK_EACH_QTY")
                TxtMinValue.Text = _Row("RTSK_MIN_VALUE")
                TxtMinValueScore.Text = _Row("RTSK_MIN_VALUE_SCORE")
                TxtMaxValue.Text = _Row("RTSK_MAX_VALUE")
                TxtMaxValueScore.Text = _Row("RTSK_MAX_VALUE_SCORE")
                CmbTaskType.SelectedValue = _Row("RTSK_TASK_TYPE_ID")
                DtpDateFrom.Value = _Row("RTSK_DATE_FROM")
                DtpDateTo.Value = _Row("RTSK_DATE_TO")
                CmbScale.SelectedValue = _Row("RTSK_RATING_TYPE_ID")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SetResources()
        ' The same resource key serves both the window caption and the title label, so the two
        ' always match.
        If action = ActionForm.CREATE Then
            Me.Text = GetResxMessage("TmtRatingTaskCreateFrm")
            LblTitle.Text = GetResxMessage("TmtRatingTaskCreateFrm")
        Else
            Me.Text = GetResxMessage("TmtRatingTaskUpdateFrm")
            LblTitle.Text = GetResxMessage("TmtRatingTaskUpdateFrm")
        End If
        LblTask.Text = GetResxMessage("AppTaskLbl")
        LblDateFrom.Text = GetResxMessage("AppValidityLbl")
        LblDateTo.Text = GetResxMessage("AppValidityLbl")
        LblScale.Text = GetResxMessage("AppScaleLbl")
        LblEachQty.Text = GetResxMessage("AppEachQtyLbl")
        LblMaxValue.Text = GetResxMessage("AppMaxValueLbl")
        LblMaxValueScore.Text = GetResxMessage("AppMaxValueScoreLbl")
        LblMinValue.Text = GetResxMessage("AppMinValueLbl")
        LblMinValueScore.Text = GetResxMessage("AppMinValueScoreLbl")

        BtnSave.Text = GetResxMessage("AppSaveBtn")
        BtnClose.Text = GetResxMessage("AppCloseBtn")
        GrpInformacion.Text = GetResxMessage("AppInformationGrp")

        Dim listTemp1 As List(Of VMT_TASK_TYPE_VO1)
        Dim tempO1 As VMT_TASK_TYPE_VO1
        Dim listTemp2 As List(Of VMT_RATING_TYPES_VO1)
        Dim tempO2 As VMT_RATING_TYPES_VO1

        listTemp1 = New List(Of VMT_TASK_TYPE_VO1)
        tempO1 = New VMT_TASK_TYPE_VO1
        ' This is a placeholder at index 0 with ID 0. Clean and the Load path for CREATE rely on
        ' index 0 being this entry. ValidateFields does not check the task type, so ID 0 can reach
        ' the service.
        tempO1.TTT_NAME = "-"
        tempO1.TTT_ID = 0
        listTemp1.Add(tempO1)

        ' The service's entries follow the placeholder, so real task types start at index 1.
        listTemp1.AddRange(service.TmtRatingTaskGetListTaskType())
        CmbTaskType.DataSource = listTemp1
        CmbTaskType.DisplayMember = "TTT_NAME"
        CmbTaskType.ValueMember = "TTT_ID"
        CmbTaskType.SelectedIndex = 0

        ' Same pattern as the task types; here index 0 is what ValidateFields rejects.
        listTemp2 = New List(Of VMT_RATING_TYPES_VO1)
        tempO2 = New VMT_RATING_TYPES_VO1
        tempO2.RTYP_NAME = "-"
        tempO2.RTYP_ID = 0
        listTemp2.Add(tempO2)

        listTemp2.AddRange(service.TmtRatingTaskGetListRatingTypes())
        CmbScale.DataSource = listTemp2
        CmbScale.DisplayMember = "RTYP_NAME"
        CmbScale.ValueMember = "RTYP_ID"
        CmbScale.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Declared without a return type, so it returns Object holding a Boolean. Checks run in order
    ''' and stop at the first failure with one message box. The text boxes are only tested for
    ''' emptiness: "abc" passes here and is converted only when BtnSave_Click assigns it to o.
    ''' </summary>
    Private Function ValidateFields()
        Try
            If TxtEachQty.Text = String.Empty Then
                MessageBox.Show(GetResxMessage("TmtRatingTaskValidateEachQty"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' In Visual Basic a String compared with = Nothing is treated as compared with an
            ' empty string, so this is the same test as the one above; a lone space passes.
            If TxtMinValue.Text = Nothing Then
                MessageBox.Show(GetResxMessage("TmtRatingTaskValidateMinValue"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If TxtMinValueScore.Text = Nothing Then
                MessageBox.Show(GetResxMessage("TmtRatingTaskValidateMinValueScore"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If TxtMaxValue.Text = Nothing Then
                MessageBox.Show(GetResxMessage("TmtRatingTaskValidateMaxValue"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If TxtMaxValueScore.Text = Nothing Then
                MessageBox.Show(GetResxMessage("TmtRatingTaskValidateMaxValueScore"), GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' Index 0 is the "-" placeholder with ID 0.
            If CmbScale.SelectedIndex <= 0 Then
                ' No dedicated resource message exists for this check; the scale label's caption
                ' is shown as the error text.
                MessageBox.Show(LblScale.Text, GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbScale.Focus()
                Return False
            End If

            ' Only the date parts are compared, so equal dates pass: from and to both set to the
            ' same day are accepted.
            If DtpDateTo.Value.Date < DtpDateFrom.Value.Date Then
                MessageBox.Show(LblDateTo.Text, GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                DtpDateTo.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If ValidateFields() Then
                If action = ActionForm.CREATE Then
                    ' Values are copied into o only after Yes; answering No leaves o and the form
                    ' unchanged.
                    If MessageBox.Show(GetResxMessage("TmtRatingTaskCreateConfirm"), GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        o.RTSK_TASK_TYPE_ID = CmbTaskType.SelectedValue
                        o.RTSK_RATING_TYPE_ID = CmbScale.SelectedValue
                        ' Date drops the time of day, so the stored range holds whole days.
                        o.RTSK_DATE_FROM = DtpDateFrom.Value.Date
                        o.RTSK_DATE_TO = DtpDateTo.Value.Date
                        o.RTSK_EACH_QTY = TxtEachQty.Text
                        o.RTSK_MIN_VALUE = TxtMinValue.Text
                        o.RTSK_MIN_VALUE_SCORE = TxtMinValueScore.Text
                        o.RTSK_MAX_VALUE = TxtMaxValue.Text
                        o.RTSK_MAX_VALUE_SCORE = TxtMaxValueScore.Text
                        ' If the insert throws, the catch below shows the message and skips
                        ' CreateObject and Clean, so the user's input stays on screen for another
                        ' try.
                        service.TmtRatingTaskInsert(o, ctx.UserName)
                        MessageBox.Show(GetResxMessage("TmtRatingTaskCreateMessage"), GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ' A fresh object is built before the next entry so a later insert never
                        ' carries values from this one.
                        CreateObject()
                        Clean()
                    End If
                Else
                    If MessageBox.Show(GetResxMessage("TmtRatingTaskUpdateConfirm"), GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        o.RTSK_EACH_QTY = TxtEachQty.Text
                        o.RTSK_MIN_VALUE = TxtMinValue.Text
                        o.RTSK_MIN_VALUE_SCORE = TxtMinValueScore.Text
                        o.RTSK_MAX_VALUE = TxtMaxValue.Text
                        o.RTSK_MAX_VALUE_SCORE = TxtMaxValueScore.Text
                        o.RTSK_TASK_TYPE_ID = CmbTaskType.SelectedValue
                        o.RTSK_DATE_FROM = DtpDateFrom.Value.Date
                        o.RTSK_DATE_TO = DtpDateTo.Value.Date
                        o.RTSK_RATING_TYPE_ID = CmbScale.SelectedValue
                        ' o still carries RTSK_ID read in Load, which identifies the record to
                        ' update.
                        service.TmtRatingTaskUpdate(o, ctx.UserName)
                        MessageBox.Show(GetResxMessage("TmtRatingTaskUpdateMessage"), GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ' The edit form closes after one update, unlike the create path, which
                        ' stays open.
                        Close()
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets the text boxes and both combos to their placeholders; the date pickers are left as
    ''' they were, so the next record starts with the previous dates.
    ''' </summary>
    Private Sub Clean()
        TxtEachQty.Text = String.Empty
        TxtMinValue.Text = String.Empty
        TxtMinValueScore.Text = String.Empty
        TxtMaxValue.Text = String.Empty
        TxtMaxValueScore.Text = String.Empty
        CmbScale.SelectedIndex = 0
        CmbTaskType.SelectedIndex = 0
    End Sub

End Class
