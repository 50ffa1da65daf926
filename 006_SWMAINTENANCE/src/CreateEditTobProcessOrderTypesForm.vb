' Runs a form that creates or edits one process order type record through the service layer. The
' constructor stores the security context, the create/edit mode and an optional data row, then
' sets every caption from resources. In edit mode, Load copies the row into the value object and
' the controls. Save validates the inputs, copies the controls back into the object along with
' owner and depot from the context, asks for confirmation, and then calls create or update. After
' a create the form resets so another record can be entered, and after an update it closes.
Imports SW_MTCE_OBJECTS
Imports System.Windows.Forms
Public Class CreateEditTobProcessOrderTypesForm
    ''' <summary>
    ''' Supplies the owner, depot and user name that are stamped on every saved record.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private service As IService
    Private action As Util.ActionForm
    ''' <summary>
    ''' Collects the field values that are sent to the service, and is replaced with a new object
    ''' after each successful create.
    ''' </summary>
    Private o As New VOB_PROCESS_ORDER_TYPES_VO1
    ''' <summary>
    ''' Read only in edit mode, so in create mode it can stay Nothing.
    ''' </summary>
    Private _Row As DataRow = Nothing

#Region "INIT"
    ''' <summary>
    ''' Any mode other than CREATE needs a row, because Load reads its columns without checking for
    ''' Nothing. The mode is assigned before SetResources runs because the captions depend on it.
    ''' </summary>
    Public Sub New(ByRef ctx As FensaLia.SecurityContext, action As Util.ActionForm, Optional Row As DataRow = Nothing)
        Me.InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        service = New Service
        Me.ctx = ctx
        Me.action = action
        Me._Row = Row
        SetResources()
    End Sub
    Private Sub CreateObject()
        Me.o = New VOB_PROCESS_ORDER_TYPES_VO1
    End Sub
#End Region

#Region "EVENTS"
    Private Sub CreateEditMenuItemsForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If action = Util.ActionForm.CREATE Then

                CreateObject()
            Else

                ' If a column value cannot be converted, the Catch below shows the error and any
                ' later fields are left unset.
                o = New VOB_PROCESS_ORDER_TYPES_VO1()
                o.POT_ID = _Row("POT_ID")
                o.POT_CODE = _Row("POT_CODE")
                o.POT_NAME = _Row("POT_NAME")
                o.POT_DESCRIPTION = _Row("POT_DESCRIPTION")
                o.POT_SPLIT = _Row("POT_SPLIT")
                o.POT_PACKING = _Row("POT_PACKING")
                o.POT_STAGE_ALLOCATION = _Row("POT_STAGE_ALLOCATION")

                TxtCode.Text = o.POT_CODE
                TxtName.Text = o.POT_NAME
                TxtDescription.Text = o.POT_DESCRIPTION
                ' Flags are stored as "Y" or "N" text, so any value other than exactly "Y", such
                ' as "N" or "y", leaves the box unchecked.
                ChkSplit.Checked = (o.POT_SPLIT = "Y")
                ChkPacking.Checked = (o.POT_PACKING = "Y")
                ChkStageAllocation.Checked = (o.POT_STAGE_ALLOCATION = "Y")

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub SetResources()
        If action = Util.ActionForm.CREATE Then
            ' The window caption and the title label share the same resource key for each mode.
            Me.Text = Util.GetResxMessage("TobProcessOrderTypesTitleCreateFrm")
            Me.LblTitle.Text = Util.GetResxMessage("TobProcessOrderTypesTitleCreateFrm")
        Else
            Me.Text = Util.GetResxMessage("TobProcessOrderTypesTitleUpdateFrm")
            Me.LblTitle.Text = Util.GetResxMessage("TobProcessOrderTypesTitleUpdateFrm")
        End If
        Me.GrpInformacion.Text = Util.GetResxMessage("AppSearchBtn")

        Me.LblCode.Text = Util.GetResxMessage("AppCodeLbl")
        Me.LblName.Text = Util.GetResxMessage("AppNameLbl")
        Me.LblDescription.Text = Util.GetResxMessage("AppDescriptionLbl")
        Me.LblSplit.Text = Util.GetResxMessage("AppSplitLbl")
        Me.LblPacking.Text = Util.GetResxMessage("AppPackingLbl")
        Me.LblStageAllocation.Text = Util.GetResxMessage("AppAllocationLbl")

        Me.BtnSave.Text = Util.GetResxMessage("AppSaveBtn")
        Me.BtnClose.Text = Util.GetResxMessage("AppCloseBtn")
    End Sub
    ''' <summary>
    ''' Stops at the first empty field, name before description, shows that field's message and
    ''' returns False. Text made only of spaces passes, because the check compares against
    ''' String.Empty only.
    ''' </summary>
    Private Function ValidateFields()
        Try
            If TxtName.Text = String.Empty Then
                MessageBox.Show(Util.GetResxMessage("TobProcessOrderTypesValidateName"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If TxtDescription.Text = String.Empty Then
                MessageBox.Show(Util.GetResxMessage("TobProcessOrderTypesValidateDescription"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If


            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

#End Region

#Region "Functions"
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If ValidateFields() Then
                o.POT_NAME = TxtName.Text
                o.POT_DESCRIPTION = TxtDescription.Text
                ' Both branches of IIf are literals, so the flag becomes "Y" when the box is
                ' checked and "N" otherwise.
                o.POT_SPLIT = IIf(ChkSplit.Checked, "Y", "N")
                o.POT_PACKING = IIf(ChkPacking.Checked, "Y", "N")
                o.POT_STAGE_ALLOCATION = IIf(ChkStageAllocation.Checked, "Y", "N")
                ' Owner and depot come from the current context rather than the row, so an edited
                ' record takes the signed-in owner and depot.
                o.POT_OWNER_ID = ctx.Owner.OWN_ID
                o.POT_DEPOT_ID = ctx.Depot.DPT_ID
                If action = Util.ActionForm.CREATE Then
                    ' Nothing is saved unless the user answers Yes, and on No the entered values
                    ' remain in the form.
                    If MessageBox.Show(Util.GetResxMessage("TobProcessOrderTypesCreateConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        service.TobProcessOrderTypesCreate(o, ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TobProcessOrderTypesCreateMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ' A fresh object followed by Clean lets the user enter the next record
                        ' without reopening the form.
                        CreateObject()
                        Clean()

                    End If
                Else
                    If MessageBox.Show(Util.GetResxMessage("TobProcessOrderTypesUpdateConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        ' POT_ID, copied from the row during Load, stays on the object and is sent
                        ' with the update.
                        o.POT_CODE = TxtCode.Text
                        service.TobProcessOrderTypesUpdate(o, ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TobProcessOrderTypesUpdateMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Me.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            ' A failed create or update lands here, and the form stays open with the entered
            ' values intact.
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Resets the name, the description and the three check boxes.
    ''' </summary>
    Private Sub Clean()
        Me.TxtName.Text = String.Empty
        Me.TxtDescription.Text = String.Empty
        Me.ChkSplit.Checked = False
        Me.ChkPacking.Checked = False
        Me.ChkStageAllocation.Checked = False
    End Sub
#End Region

End Class
