''' <summary>
''' Lets the user create a new quality state record or edit one passed in as a DataRow, with the
''' mode fixed by the action given to the constructor. The constructor runs SetResources, which sets
''' the localized captions and binds the type combo before Load runs. Load then fills the shared
''' object o, either fresh from the security context or from the row's columns, and in edit mode
''' also fills the controls. Save checks the name and asks for confirmation. It then copies the
''' control values back into o and calls the service's insert or update with the user name. After an
''' insert the form stays open for another entry; after an update it closes.
''' </summary>
Public Class CreateEditQualityStatesForm
    Dim ctx As FensaLia.SecurityContext
    Dim service As IService
    Dim action As Util.ActionForm
    Dim o As VMT_QUALITY_STATES_VO1
    Dim _Row As DataRow = Nothing
    Public Sub New(ByRef ctx As FensaLia.SecurityContext, action As Util.ActionForm, Optional Row As DataRow = Nothing)
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        Me.service = New Service()
        Me.ctx = ctx
        Me.action = action
        Me._Row = Row
        SetResources()
    End Sub
    Private Sub CreateObject()
        o = New VMT_QUALITY_STATES_VO1()
        ' A new record always takes the owner and depot of the current security context.
        o.QST_OWNER_ID = ctx.Owner.OWN_ID
        o.QST_DEPOT_ID = ctx.Depot.DPT_ID
    End Sub
    Private Sub CreateEditQualityStatesForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Any action other than CREATE is handled as an edit and reads _Row. A Nothing row
            ' therefore throws on the first column read, and the catch below shows that message.
            If action = Util.ActionForm.CREATE Then
                CreateObject()
            Else
                o = New VMT_QUALITY_STATES_VO1()
                o.QST_ID = _Row("QST_ID")
                ' The owner is read through its string form, so a DBNull column reaches
                ' GetNullableLong as text rather than being assigned directly.
                o.QST_OWNER_ID = GetNullableLong(_Row("QST_OWNER_ID").ToString)
                o.QST_CODE = _Row("QST_CODE")
                o.QST_NAME = _Row("QST_NAME")
                o.QST_QA_TYPE_CODE = _Row("QST_QA_TYPE_CODE")
                o.QST_ENABLED = _Row("QST_ENABLED")
                o.QA_STATE_TYPE_NAME = _Row("QA_STATE_TYPE_NAME")
                Me.TxtName.Text = o.QST_NAME
                Me.CmbType.SelectedValue = o.QST_QA_TYPE_CODE
                Me.TxtCode.Text = o.QST_CODE
                ' Only the exact stored value "Y" checks the box; any other value leaves it
                ' unchecked.
                Me.ChkState.Checked = (o.QST_ENABLED = "Y")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub SetResources()
        If action = Util.ActionForm.CREATE Then
            Me.Text = Util.GetResxMessage("TmtQualityStatesNameCreateFrm")
            LblTitle.Text = Util.GetResxMessage("TmtQualityStatesNameCreateFrm")
        Else
            Me.Text = Util.GetResxMessage("TmtQualityStatesNameUpdateFrm")
            LblTitle.Text = Util.GetResxMessage("TmtQualityStatesNameUpdateFrm")
        End If
        Me.LblName.Text = Util.GetResxMessage("AppNameLbl")
        Me.LblType.Text = Util.GetResxMessage("AppTypeLbl")
        Me.LblState.Text = Util.GetResxMessage("AppStateLbl")
        Me.LblCode.Text = Util.GetResxMessage("AppCodeLbl")
        Me.BtnSave.Text = Util.GetResxMessage("AppSaveBtn")
        Me.BtnClose.Text = Util.GetResxMessage("AppCloseBtn")
        Me.GrpInformacion.Text = Util.GetResxMessage("AppInformationGrp")
        ' Index 0 is a "-" entry with code 0, followed by the service's list. Both the initial
        ' load and Clean return the combo to this entry.
        Dim list As New List(Of VMT_QA_STATE_TYPES_VO1)
        Dim vo As New VMT_QA_STATE_TYPES_VO1()
        vo.QST_NAME = "-"
        vo.QST_CODE = 0
        list.Add(vo)
        list.AddRange(service.TmtQualityStatesListStates())
        Me.CmbType.DataSource = list
        ' The display and value member names come from resources, so those strings must resolve to
        ' property names of VMT_QA_STATE_TYPES_VO1 for the binding to work.
        Me.CmbType.DisplayMember = Util.GetResxMessage("CreateEditQualityStatesTypeNameCmb")
        Me.CmbType.ValueMember = Util.GetResxMessage("CreateEditQualityStatesTypeValueCmb")
        Me.CmbType.SelectedIndex = 0
        Me.BtnSave.Visible = True
    End Sub

    ''' <summary>
    ''' Only the name is required, and a name of spaces passes. The type is not checked, so the
    ''' placeholder's code 0 can be sent.
    ''' </summary>
    Private Function ValidateFields()
        Try
            If Me.TxtName.Text = String.Empty Then
                MessageBox.Show(Util.GetResxMessage("TmtQualityStatesValidatetName"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If ValidateFields() Then
                If action = Util.ActionForm.CREATE Then
                    ' Only Yes continues. No leaves o and the controls untouched.
                    Dim res As Boolean = MessageBox.Show(Util.GetResxMessage("TmtQualityStatesCreateConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes
                    If res Then
                        ' These fields are written to o before the service call, so if the insert
                        ' throws, o keeps the typed values and a retry sends them again.
                        o.QST_NAME = TxtName.Text
                        o.QST_QA_TYPE_CODE = Me.CmbType.SelectedValue
                        o.QST_CODE = Me.TxtCode.Text
                        o.QST_ENABLED = IIf(Me.ChkState.Checked, "Y", "N")
                        service.TmtQualityStatesInsert(o, ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TmtQualityStatesCreateMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ' A fresh o and cleared controls let the next insert start over with the
                        ' context's owner and depot. Without this, the already inserted object
                        ' would be reused.
                        Me.CreateObject()
                        Me.Clean()
                    End If
                Else
                    Dim res As Boolean = MessageBox.Show(Util.GetResxMessage("TmtQualityStatesUpdateConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes
                    If res Then
                        o.QST_NAME = TxtName.Text
                        o.QST_ENABLED = IIf(Me.ChkState.Checked, "Y", "N")
                        o.QST_QA_TYPE_CODE = Me.CmbType.SelectedValue
                        o.QST_CODE = Me.TxtCode.Text
                        ' The update sends the QST_ID read from the row, which is how the service
                        ' can find the record being edited.
                        service.TmtQualityStatesUpdate(o, ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TmtQualityStatesUpdateMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Me.Close()
                    End If

                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the form to its create defaults: empty text, the "-" type, and the record unchecked,
    ''' so it is disabled unless the user checks the box.
    ''' </summary>
    Private Sub Clean()
        TxtName.Text = String.Empty
        Me.CmbType.SelectedIndex = 0
        Me.TxtCode.Text = String.Empty
        Me.ChkState.Checked = False
    End Sub


End Class
