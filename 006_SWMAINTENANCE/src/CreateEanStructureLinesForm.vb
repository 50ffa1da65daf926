' Edits one EAN structure line by pairing an object picked from a combo box with an expression
' typed into a rich text box, then saving it through the service. The constructor stores the
' security context, action and record, then calls SetResources, which sets the captions and fills
' the combo box before the Load handler runs. In edit mode, Load copies the record's object id and
' expression into the controls. Save checks both fields, writes them back into the record, asks
' for confirmation, then inserts or updates depending on the action. Each handler catches
' exceptions and shows their message in an error box.
Imports SW_MTCE_OBJECTS
Imports FensaLia
Public Class CreateEanStructureLinesForm
    Private ctx As SecurityContext
    Private service As IService
    Dim cmbCodeMaterial As Boolean
    Private action As Util.ActionForm
    Private o As VMT_EAN_STRUCTURE_LINES_VO1
    Public Sub New(ByRef ctx As SecurityContext, action As Util.ActionForm, Optional o As VMT_EAN_STRUCTURE_LINES_VO1 = Nothing)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        service = New Service()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.ctx = ctx
        Me.action = action
        Me.o = o
        ' SetResources runs here, so the combo box is already filled and its first entry selected
        ' when the Load handler runs.
        SetResources()
    End Sub
    ''' <summary>
    ''' Create mode keeps the defaults from SetResources: first object selected and an empty
    ''' expression. Any other action reads from o, so o must be supplied for editing.
    ''' </summary>
    Private Sub CreateEditEanStructureForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If action = Util.ActionForm.CREATE Then
            Else
                CmbCodeM.SelectedValue = o.STRL_OBJECT_ID
                RtbExpresion.Text = o.STRL_EXPRESSION
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtEanStructureLinesTitleNameCreateFrm")
        LblTitle.Text = Util.GetResxMessage("TmtEanStructureLinesTitleNameCreateFrm")
        LblObject.Text = Util.GetResxMessage("AppObjecLbl")
        LblExpresion.Text = Util.GetResxMessage("AppExpresionLbl")
        BtnSave.Text = Util.GetResxMessage("AppSaveBtn")
        BtnCancel.Text = Util.GetResxMessage("AppCancelBtn")
        ' The combo box shows each object's alias, while SelectedValue gives its id, which Save
        ' stores in STRL_OBJECT_ID.
        CmbCodeM.DataSource = service.TmtEanStructureObjectsGetCmbList()
        CmbCodeM.DisplayMember = "STRO_ALIAS"
        CmbCodeM.ValueMember = "STRO_ID"
        ' This needs at least one object in the list, because index 0 is out of range on an empty
        ' list.
        CmbCodeM.SelectedIndex = 0
        cmbCodeMaterial = False
    End Sub
    ''' <summary>
    ''' Checks the object first, then the expression, and shows a message only for the first field
    ''' that fails. Any exception is reported and counts as invalid.
    ''' </summary>
    Private Function ValidateFields()
        Try
            If CmbCodeM.SelectedValue = Nothing Then
                MessageBox.Show(Util.GetResxMessage("TmtEanStructureLinesValidateCodeValue"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If RtbExpresion.Text = String.Empty Then
                MessageBox.Show(Util.GetResxMessage("TmtEanStructureLinesValidateExpresionValue"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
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
                ' Both fields are copied into o before the confirmation, so answering No keeps the
                ' form open and nothing reaches the service.
                o.STRL_EXPRESSION = RtbExpresion.Text
                o.STRL_OBJECT_ID = CmbCodeM.SelectedValue
                If action = Util.ActionForm.CREATE Then
                    ' Yes is the default button, so pressing Enter confirms.
                    Dim result As Boolean = MessageBox.Show(Util.GetResxMessage("TmtEanStructureLinesCreateConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes
                    If result Then
                        ' Close runs only if the service call returns without throwing. If it
                        ' throws, the error box appears and the form stays open.
                        service.TmtEanStructureLinesInsert(o, ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TmtEanStructureLinesCreateMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Close()
                    End If
                Else
                    Dim result As Boolean = MessageBox.Show(Util.GetResxMessage("TmtEanStructureLinesUpdateConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes
                    If result Then
                        service.TmtEanStructureLinesUpdate(o, ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TmtEanStructureLinesUpdateMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Close()
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Close()
    End Sub
End Class
