' Lets the user create a new inbound works record or edit an existing one, depending on the action
' passed to the constructor. The constructor stores the security context, the action and the
' optional data row, and sets the captions. Load then builds the record held in o, either from the
' context's depot and owner or from the row. Save validates, asks for confirmation, copies the
' fields into o and calls the service to create or update with the context's user name. After a
' create the form stays open for another entry; after an update it closes.
#Region "Imports"

Imports FensaLia

#End Region

''' <summary>
''' Formulario de Creacion y Edicion 
''' </summary>
Public Class CreateEditInboundWorksForm

#Region "Attributes"

    Dim ctx As SecurityContext
    Dim service As IService
    Dim action As Util.ActionForm
    ''' <summary>
    ''' Record being created or edited; Load sets it and Save fills it from the controls, so Save
    ''' relies on Load having run.
    ''' </summary>
    Dim o As TMT_INBOUND_WORKS

    ''' <summary>
    ''' Source row for edit mode; only read when the action is not CREATE.
    ''' </summary>
    Dim _Row As DataRow = Nothing

#End Region

#Region "Constructors"

    ''' <summary>
    ''' SetResources runs after InitializeComponent because it writes captions to the
    ''' designer-created controls.
    ''' </summary>
    Public Sub New(ByRef ctx As SecurityContext,
               ByVal action As Util.ActionForm, Optional ByVal Row As DataRow = Nothing)
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        Me.service = New Service
        Me.ctx = ctx
        Me.action = action
        Me._Row = Row
        SetResources()
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Create object InboundWorks
    ''' </summary>
    Private Sub CreateObject()
        ' A new record takes its depot and owner from the current context rather than from user
        ' input.
        o = New TMT_INBOUND_WORKS
        o.IWK_DEPOT_ID = Me.ctx.Depot.DPT_ID
        o.IWK_OWNER_ID = Me.ctx.Owner.OWN_ID
    End Sub

    ''' <summary>
    ''' Handles Load
    ''' </summary>
    Private Sub CreateEditInboundWorksForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Edit mode dereferences _Row, so a form opened without a row fails here and the error
            ' is shown by the catch below.
            If action = Util.ActionForm.CREATE Then
                CreateObject()
            Else
                ' Each column is read by name, so the row must contain every IWK_ column listed; a
                ' missing one throws and is reported as an error.
                o = New TMT_INBOUND_WORKS
                o.IWK_ID = _Row.Item("IWK_ID")
                o.IWK_OWNER_ID = _Row.Item("IWK_OWNER_ID")
                o.IWK_DEPOT_ID = _Row.Item("IWK_DEPOT_ID")
                o.IWK_NAME = _Row.Item("IWK_NAME")
                o.IWK_DESCRIPTION = _Row.Item("IWK_DESCRIPTION")
                o.IWK_CODE = _Row.Item("IWK_CODE")
                o.IWK_ENABLED = _Row.Item("IWK_ENABLED")

                TxtName.Text = o.IWK_NAME
                TxtDescription.Text = o.IWK_DESCRIPTION
                TxtCode.Text = o.IWK_CODE
                ' Only "Y" checks the box; any other stored value shows as disabled.
                If o.IWK_ENABLED = "Y" Then
                    ChkEnable.Checked = True
                Else
                    ChkEnable.Checked = False
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Set Resources
    ''' </summary>
    Private Sub SetResources()

        ' Title and window caption use a create or update resource text chosen by the same action
        ' that Load and Save branch on.
        If action = Util.ActionForm.CREATE Then
            Me.Text = Util.GetResxMessage("AppTmtInboundWorksTitleCreateFrm")
            LblTitle.Text = Util.GetResxMessage("AppTmtInboundWorksTitleCreateFrm")
        Else
            Me.Text = Util.GetResxMessage("AppTmtInboundWorksTitleUpdateFrm")
            LblTitle.Text = Util.GetResxMessage("AppTmtInboundWorksTitleUpdateFrm")
        End If

        LblName.Text = Util.GetResxMessage("AppNameLbl")
        LblDescription.Text = Util.GetResxMessage("AppDescriptionLbl")
        LblEnable.Text = Util.GetResxMessage("AppEnableLbl")
        LblCode.Text = Util.GetResxMessage("AppCodeLbl")
        BtnSave.Text = Util.GetResxMessage("AppSaveBtn")
        BtnClose.Text = Util.GetResxMessage("AppCloseBtn")
        GrpInformacion.Text = Util.GetResxMessage("AppInformationGrp")

        BtnSave.Visible = True
    End Sub

    ''' <summary>
    ''' Validate Fields
    ''' </summary>
    Private Function ValidateFields()
        Try
            ' Name and code are required; description may be empty. The first empty field found
            ' stops validation with a message.
            If TxtName.Text = String.Empty Then
                MessageBox.Show(Util.GetResxMessage("TmtInboundWorkValidatetName"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If TxtCode.Text = String.Empty Then
                MessageBox.Show(Util.GetResxMessage("TmtInboundWorkValidatetDescription"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Any exception during validation is treated as a failed check, so nothing is saved.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Handles Click Save Button
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If ValidateFields() Then
                If action = Util.ActionForm.CREATE Then
                    Dim resp As Boolean = MessageBox.Show(Util.GetResxMessage("TmtInboundWorksCreateConfirm"), Util.GetResxMessage("AppMessageConfirm"),
                                                          MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes
                    If resp Then

                        o.IWK_NAME = TxtName.Text
                        o.IWK_DESCRIPTION = TxtDescription.Text
                        o.IWK_CODE = TxtCode.Text
                        ' The checkbox is stored as "Y" or "N", matching how Load reads the flag
                        ' back.
                        o.IWK_ENABLED = IIf(ChkEnable.Checked, "Y", "N")

                        service.TmtInboundWorksCreate(o, Me.ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TmtInboundWorksCreateMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ' A fresh record with the context's depot and owner replaces the one just
                        ' sent, so the next create does not reuse that instance.
                        CreateObject()
                        ' Clears the text boxes for another entry; the enable checkbox keeps its
                        ' current state.
                        Clean()
                    End If
                Else
                    Dim resp As Boolean = MessageBox.Show(Util.GetResxMessage("TmtInboundWorksUpdateConfirm"), Util.GetResxMessage("AppMessageConfirm"),
                                                          MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes
                    If resp Then

                        o.IWK_NAME = TxtName.Text
                        o.IWK_DESCRIPTION = TxtDescription.Text
                        o.IWK_CODE = TxtCode.Text
                        o.IWK_ENABLED = IIf(ChkEnable.Checked, "Y", "N")

                        service.TmtInboundWorksUpdate(o, Me.ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TmtInboundWorksEditMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ' The update path closes the form after success, unlike create, which
                        ' keeps it open.
                        Me.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            ' Service errors are shown to the user and the form stays open with the entered values
            ' intact.
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Handles Click Close Button
    ''' </summary>
    Private Sub BtnClose_Click(sender As System.Object, e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clean Controls
    ''' </summary>
    Private Sub Clean()
        ' Empties only the three text boxes; the record in o is reset separately by CreateObject.
        TxtName.Text = String.Empty
        TxtDescription.Text = String.Empty
        TxtCode.Text = String.Empty

    End Sub

#End Region

End Class
