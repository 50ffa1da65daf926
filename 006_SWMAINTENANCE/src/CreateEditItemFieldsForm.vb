''' <summary>
''' A Windows Forms screen that creates item-field records for the security context's owner. The
''' constructor labels the controls and fills the type and list combo boxes from the service. Load
''' then starts a blank record in create mode. Changing the selected list reloads the default-value
''' combo with that list's values. Saving checks that a type and a list are chosen and asks for
''' confirmation. It then copies the selections into the record, sends it to the service with the
''' user name, and starts a new record so more fields can be added.
''' </summary>
Public Class CreateEditItemFieldsForm

    Private ctx As FensaLia.SecurityContext
    Private service As IService
    Private action As Util.ActionForm
    ''' <summary>
    ''' Record being built; kept from the constructor argument unless create mode replaces it in
    ''' CreateObject.
    ''' </summary>
    Private o As VMT_ITEM_FIELDS_VO1
    Private cmbItemTypes As Boolean
    Private cmbItemLists As Boolean
    Private cmbItemListValues As Boolean

    ''' <summary>
    ''' SetResources runs here, before Load, so the combo boxes are bound and the list-value handler
    ''' can already fire while the form is being constructed.
    ''' </summary>
    Public Sub New(ByRef ctx As FensaLia.SecurityContext, action As Util.ActionForm, Optional o As VMT_ITEM_FIELDS_VO1 = Nothing)
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        Me.service = New Service
        Me.ctx = ctx
        Me.action = action
        Me.o = o
        SetResources()
    End Sub

    ''' <summary>
    ''' Only the owner id is preset; the other fields are filled from the controls at save time.
    ''' </summary>
    Private Sub CreateObject()
        o = New VMT_ITEM_FIELDS_VO1
        o.IFL_OWNER_ID = ctx.Owner.OWN_ID
    End Sub

    Private Sub CreateEditItemFieldsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Other actions keep the record passed to the constructor unchanged.
            If action = Util.ActionForm.CREATE Then CreateObject()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The window and title text are set only for create; other actions keep the designer text.
    ''' </summary>
    Private Sub SetResources()
        ' General section
        If action = Util.ActionForm.CREATE Then
            Me.Text = Util.GetResxMessage("TmtItemFieldsNameCreateFrm")
            LblTitle.Text = Util.GetResxMessage("TmtItemFieldsNameCreateFrm")
        End If

        BtnSave.Text = Util.GetResxMessage("AppSaveBtn")
        BtnClose.Text = Util.GetResxMessage("AppCloseBtn")

        LblType.Text = Util.GetResxMessage("TmtItemTypesNameLbl")
        LblList.Text = Util.GetResxMessage("TmtItemListsNameLbl")
        LblMandatory.Text = Util.GetResxMessage("TmtItemFieldsMandatoryLbl")
        LblDefaultValue.Text = Util.GetResxMessage("TmtItemListValuesNameLbl")

        ' Index 0 is only selected when the owner has item types, so an empty list leaves no
        ' selection.
        CmbType.DataSource = Me.service.TmtItemTypesGetCmbList(ctx.Owner.OWN_ID)
        CmbType.DisplayMember = "ITT_DESCRIPTION"
        CmbType.ValueMember = "ITT_ID"
        If CmbType.Items.Count > 0 Then CmbType.SelectedIndex = 0
        Me.cmbItemTypes = False

        ' Binding and selecting index 0 raises CmbList_SelectedIndexChanged, which loads the first
        ' list's values into CmbListValues.
        CmbList.DataSource = Me.service.TmtItemListsGetCmbList(ctx.Owner.OWN_ID)
        CmbList.DisplayMember = "ILS_NAME"
        CmbList.ValueMember = "ILS_ID"
        If CmbList.Items.Count > 0 Then CmbList.SelectedIndex = 0
        Me.cmbItemLists = False

        BtnSave.Visible = True
    End Sub

    ''' <summary>
    ''' Returns a Boolean boxed as Object. It checks the type first, then the list, and stops at the
    ''' first missing one with that combo's own message.
    ''' </summary>
    Private Function ValidateFields()
        Try
            ' VB's loose comparison treats an empty selection, or a value equal to its type's
            ' default such as 0, as missing.
            If Me.CmbType.SelectedValue = Nothing Then
                MessageBox.Show(Util.GetResxMessage("TmtItemTypesValidateName"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If Me.CmbList.SelectedValue = Nothing Then
                MessageBox.Show(Util.GetResxMessage("TmtItemListsValidateName"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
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
                    ' Answering No leaves the record and all selections as they were.
                    If MessageBox.Show(Util.GetResxMessage("TmtItemFieldsCreateConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        o.IFL_ITEMTYPE_ID = CmbType.SelectedValue
                        o.IFL_LIST_ID = CmbList.SelectedValue
                        ' The mandatory flag is stored as the text "Y" or "N", not as a Boolean.
                        o.IFL_MANDATORY = IIf(ChkMandatory.Checked, "Y", "N")
                        ' A selected value id of 15 is stored as Decimal 15; with no selection,
                        ' Nothing compares as 0, so the default value stays unset.
                        If CmbListValues.SelectedValue > 0 Then o.IFL_DEFAULT_VALUE = Decimal.Parse(CmbListValues.SelectedValue.ToString)

                        Me.service.TmtItemFieldsCreate(o, ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TmtItemFieldsCreateMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                        ' The combo selections stay on screen, so a similar field can be saved
                        ' next with only small changes.
                        CreateObject()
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

    Private Sub CmbList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbList.SelectedIndexChanged
        Try
            ' Binding CmbList fires this before ValueMember is set, when SelectedValue is the whole
            ' item; that call is skipped.
            If Me.CmbList.ValueMember <> String.Empty AndAlso Me.CmbList.SelectedValue <> Nothing Then
                ' Errors here are reported and CmbListValues is cleared, so no value from the
                ' previous list remains.
                CmbListValues.DataSource = Me.service.TmtItemListValuesGetCmbList(ctx.Owner.OWN_ID, CmbList.SelectedValue)
                CmbListValues.DisplayMember = "ILV_DESCRIPTION"
                CmbListValues.ValueMember = "ILV_ID"
                If CmbListValues.Items.Count > 0 Then CmbListValues.SelectedIndex = 0
                Me.cmbItemListValues = False
            End If
        Catch ex As Exception
            ' The message is also written to debug output before the error box is shown.
            Debug.WriteLine(ex.Message)
            CmbListValues.DataSource = Nothing
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
