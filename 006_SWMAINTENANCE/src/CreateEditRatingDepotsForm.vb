''' <summary>
''' Creates or edits one rating-depot record: a minimum and maximum score, a validity date range and
''' a rating scale. The constructor stores the security context, the mode and an optional source
''' row, then runs SetResources so the labels and the scale combo exist before Load runs. Load
''' either starts a new object stamped with the context's depot and owner, or copies the row's
''' values into the controls. Save validates, asks for confirmation, copies the controls into the
''' shared object `o` and sends it to the service's insert or update. Create mode stays open for
''' further entries, while update mode closes.
''' </summary>
Public Class CreateEditRatingDepotsForm
    Private ctx As FensaLia.SecurityContext
    Private service As IService

    Private action As Util.ActionForm
    Private o As VMT_RATING_DEPOTS_VO1 = New VMT_RATING_DEPOTS_VO1
    Private _Row As DataRow = Nothing

    Public Sub New(ByRef ctx As FensaLia.SecurityContext, ByVal action As Util.ActionForm,
                   Optional ByVal Row As DataRow = Nothing)
        InitializeComponent()

        Me.WindowState = FormWindowState.Maximized
        ' Each form instance builds its own service, and every list and save call in this form
        ' goes through it.
        service = New Service()
        Me.ctx = ctx
        Me.action = action
        _Row = Row
        ' Must follow InitializeComponent because it writes to the controls. It also binds the
        ' scale combo before Load, so Load can select the row's scale by value.
        SetResources()
    End Sub

    ''' <summary>
    ''' Crea un objeto VMT_RATING_DEPOTS_VO1.
    ''' </summary>
    Private Sub CreateObject()
        o = New VMT_RATING_DEPOTS_VO1()
        ' The depot and owner come from the session context, not from the form. Every record
        ' created here belongs to the current depot and owner.
        o.RDPT_DEPOT_ID = ctx.Depot.DPT_ID
        o.RDPT_OWNER_ID = ctx.Owner.OWN_ID
    End Sub

    ''' <summary>
    ''' carga la funcionalidad para el formulario VMT_RATING_DEPOTS_VO1.
    ''' </summary>
    Private Sub CreateEditQualityStatesForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If action = Util.ActionForm.CREATE Then
                CreateObject()
            Else
                ' The ID is read first, so Save still updates this record if a later column fails.
                o.RDPT_ID = _Row("RDPT_ID")
                ' Values are assigned straight from the row. A DBNull or an unconvertible value
                ' throws, and the catch below reports it, leaving the controls filled up to that
                ' column.
                TxtMinValueScore.Text = _Row("RDPT_MIN_VALUE_SCORE")
                TxtMaxValueScore.Text = _Row("RDPT_MAX_VALUE_SCORE")
                DtpDateFrom.Value = _Row("RDPT_DATE_FROM")
                DtpDateTo.Value = _Row("RDPT_DATE_TO")
                ' Selects the combo entry whose RTYP_ID matches the stored rating type, since
                ' ValueMember is RTYP_ID.
                CmbScale.SelectedValue = _Row("RDPT_RATING_TYPE_ID")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Carga los Recursos del Formulario
    ''' </summary>
    Private Sub SetResources()
        If action = Util.ActionForm.CREATE Then
            Me.Text = Util.GetResxMessage("TmtRatingDepotsCreateFrm")
            LblTitle.Text = Util.GetResxMessage("TmtRatingDepotsCreateFrm")
        Else
            Me.Text = Util.GetResxMessage("TmtRatingDepotsUpdateFrm")
            LblTitle.Text = Util.GetResxMessage("TmtRatingDepotsUpdateFrm")
        End If

        LblDateFrom.Text = Util.GetResxMessage("AppValidityLbl")
        ' Both date labels get the same validity text, and the validation messages below reuse
        ' label text as their message body.
        LblDateTo.Text = Util.GetResxMessage("AppValidityLbl")
        LblScale.Text = Util.GetResxMessage("AppScaleLbl")
        LblMaxValueScore.Text = Util.GetResxMessage("AppMaxValueScoreLbl")
        LblMinValueScore.Text = Util.GetResxMessage("AppMinValueScoreLbl")

        BtnSave.Text = Util.GetResxMessage("AppSaveBtn")
        BtnClose.Text = Util.GetResxMessage("AppCloseBtn")
        GrpInformacion.Text = Util.GetResxMessage("AppInformationGrp")


        'TASK TYPE
        Dim lstTaskType As New List(Of VMT_TASK_TYPE_VO1)
        Dim obj0 As New VMT_TASK_TYPE_VO1
        obj0.TTT_NAME = "-"
        obj0.TTT_ID = 0
        lstTaskType.Add(obj0)
        lstTaskType.AddRange(service.TmtRatingTaskGetListTaskType())

        'RATING TYPE
        Dim lstRatingType As New List(Of VMT_RATING_TYPES_VO1)
        Dim obj10 As New VMT_RATING_TYPES_VO1
        obj10.RTYP_NAME = "-"
        obj10.RTYP_ID = 0
        ' The "-" entry with ID 0 goes first, so index 0 always means "no scale chosen".
        lstRatingType.Add(obj10)
        lstRatingType.AddRange(service.TmtRatingTaskGetListRatingTypes())
        CmbScale.DataSource = lstRatingType
        CmbScale.DisplayMember = "RTYP_NAME"
        CmbScale.ValueMember = "RTYP_ID"
        ' Starts on the placeholder. ValidateFields then rejects a save until the user or Load
        ' picks a real scale.
        CmbScale.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Valida los campos.
    ''' </summary>
    Private Function ValidateFields()
        Try

            ' In VB, comparing a string with Nothing is also true for an empty string, so a blank
            ' box fails. A box holding only spaces passes.
            If TxtMinValueScore.Text = Nothing Then
                MessageBox.Show(Util.GetResxMessage("TmtRatingDepotsValidateMinValueScore"),
                                Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If TxtMaxValueScore.Text = Nothing Then
                MessageBox.Show(Util.GetResxMessage("TmtRatingDepotsValidateMaxValueScore"),
                                Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' Index 0 is the "-" placeholder with ID 0.
            If CmbScale.SelectedIndex <= 0 Then
                MessageBox.Show(LblScale.Text,
                                Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbScale.Focus()
                Return False
            End If

            ' Only the date parts are compared. For example, From at 14:00 and To at 09:00 on the
            ' same day passes, while To one day earlier than From fails.
            If DtpDateTo.Value.Date < DtpDateFrom.Value.Date Then
                MessageBox.Show(LblDateTo.Text,
                                Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                DtpDateTo.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Any exception during validation counts as a failure, so Save stores nothing.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Graba los datos  
    ''' a la base de datos.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSave.Click
        Try
            If ValidateFields() Then
                If action = Util.ActionForm.CREATE Then
                    'CREATE
                    If MessageBox.Show(Util.GetResxMessage("TmtRatingDepotsCreateConfirm"),
                                       Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo,
                                       MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        ' SelectedValue is the chosen RTYP_ID. The score texts are assigned as
                        ' they stand, and they are not compared with each other.
                        o.RDPT_RATING_TYPE_ID = CmbScale.SelectedValue
                        o.RDPT_DATE_FROM = DtpDateFrom.Value.Date
                        o.RDPT_DATE_TO = DtpDateTo.Value.Date
                        o.RDPT_MIN_VALUE_SCORE = TxtMinValueScore.Text
                        o.RDPT_MAX_VALUE_SCORE = TxtMaxValueScore.Text
                        service.TmtRatingDepotsInsert(o, ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TmtRatingDepotsCreateMessage"),
                                        Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information,
                                        MessageBoxDefaultButton.Button1)
                        ' After a successful insert, a fresh object holding only depot and owner
                        ' replaces the saved one, so the next entry does not carry over the
                        ' previous values.
                        CreateObject()
                        ' Clean resets the scores and the scale but leaves both date pickers as
                        ' they were, for consecutive entries with the same validity.
                        Clean()
                    End If
                Else
                    'UPDATE
                    If MessageBox.Show(Util.GetResxMessage("TmtRatingDepotsUpdateConfirm"),
                                       Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo,
                                       MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        o.RDPT_MIN_VALUE_SCORE = TxtMinValueScore.Text
                        o.RDPT_MAX_VALUE_SCORE = TxtMaxValueScore.Text
                        o.RDPT_DATE_FROM = DtpDateFrom.Value.Date
                        o.RDPT_DATE_TO = DtpDateTo.Value.Date
                        o.RDPT_RATING_TYPE_ID = CmbScale.SelectedValue
                        ' The update object holds the RDPT_ID read in Load plus the five values
                        ' copied just above.
                        service.TmtRatingDepotsUpdate(o, ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TmtRatingDepotsUpdateMessage"),
                                        Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information,
                                        MessageBoxDefaultButton.Button1)
                        Me.Close()
                    End If
                End If
            End If

        Catch ex As Exception
            ' If the insert or update throws, the form stays open with its values intact, so the
            ' user can retry.
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Cerrar Formulario.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Limpia formulario
    ''' </summary>
    Private Sub Clean()
        TxtMinValueScore.Text = String.Empty
        TxtMaxValueScore.Text = String.Empty
        CmbScale.SelectedIndex = 0
    End Sub
End Class
