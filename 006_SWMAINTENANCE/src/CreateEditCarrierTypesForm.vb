' Lets a user create a new carrier type or edit an existing one. The constructor stores the
' security context and the mode, then sets captions. Load either builds an empty value object for
' the context's owner or copies the given row into that object and the text boxes. Save checks
' code and name, copies the text boxes back into the object, asks for confirmation and sends the
' object with the user name to the service insert or update. After an insert a fresh object is
' built and the form stays open; after an update the form closes.
Imports SW_MTCE_OBJECTS.Common

Public Class CreateEditCarrierTypesForm

    Private ctx As FensaLia.SecurityContext
    Private service As IService
    Private action As Util.ActionForm

    Private o As VMT_CARRIER_TYPES_VO1
    Private _Row As DataRow = Nothing

    ''' <summary>
    ''' In edit mode Row must supply the CRT_ID, CRT_OWNER_ID, CRT_CODE, CRT_NAME and
    ''' CRT_DESCRIPTION columns that Load reads; in create mode it can stay Nothing.
    ''' </summary>
    Public Sub New(ByRef ctx As FensaLia.SecurityContext, ByVal action As Util.ActionForm, Optional ByVal Row As DataRow = Nothing)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.WindowState = FormWindowState.Maximized
        Me.service = New Service()
        Me.ctx = ctx
        Me.action = action
        Me._Row = Row
        ' Captions depend on the mode, so action must be assigned before this call.
        SetResources()
    End Sub

    ''' <summary>
    ''' Only the owner id is set here; code, name and description are filled from the text boxes
    ''' when saving.
    ''' </summary>
    Private Sub CreateObject()
        Me.o = New VMT_CARRIER_TYPES_VO1
        Me.o.CRT_OWNER_ID = Me.ctx.Owner.OWN_ID
    End Sub

    Private Sub CreateEditCarrierTypesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            If (Me.action = Util.ActionForm.CREATE) Then
                CreateObject()
            Else
                Me.o = New VMT_CARRIER_TYPES_VO1
                ' Save overwrites only code, name and description, so the id and owner copied here
                ' are what reach the update call.
                Me.o.CRT_ID = _Row("CRT_ID")
                Me.o.CRT_OWNER_ID = _Row("CRT_OWNER_ID")
                Me.o.CRT_CODE = _Row("CRT_CODE")
                Me.o.CRT_NAME = _Row("CRT_NAME")
                Me.o.CRT_DESCRIPTION = _Row("CRT_DESCRIPTION")

                Me.TxtName.Text = Me.o.CRT_NAME
                Me.TxtCode.Text = Me.o.CRT_CODE
                Me.TxtDescription.Text = Me.o.CRT_DESCRIPTION
            End If

        Catch ex As Exception
            ' A failure here is only reported and the form stays open, with o possibly unset or
            ' only partly filled.
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub SetResources()

        If (Me.action = Util.ActionForm.[CREATE]) Then
            Me.Text = Util.GetResxMessage("TmtCarrierTypesNameCreateFrm")
            LblTitle.Text = Util.GetResxMessage("TmtCarrierTypesNameCreateFrm")
        Else
            Me.Text = Util.GetResxMessage("TmtCarrierTypesNameUpdateFrm")
            LblTitle.Text = Util.GetResxMessage("TmtCarrierTypesNameUpdateFrm")
        End If

        LblName.Text = Util.GetResxMessage("AppNameLbl")
        LblDescription.Text = Util.GetResxMessage("AppDescriptionLbl")
        LblCode.Text = Util.GetResxMessage("AppCodeLbl")

        BtnSave.Text = Util.GetResxMessage("AppSaveBtn")
        BtnClose.Text = Util.GetResxMessage("AppCloseBtn")

        GrpSearch.Text = Util.GetResxMessage("AppInformationGrp")
    End Sub

    Private Function ValidateFields()
        Try
            ' Only exactly empty text fails, so text made only of spaces passes. Code is checked
            ' before name, so when both are empty only the code message appears.
            If (Me.TxtCode.Text = String.Empty) Then
                MessageBox.Show(Util.GetResxMessage("TmtCarrierTypesValidateCode"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If (Me.TxtName.Text = String.Empty) Then
                MessageBox.Show(Util.GetResxMessage("TmtCarrierTypesValidateName"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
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
            If (ValidateFields()) Then
                Me.o.CRT_CODE = Me.TxtCode.Text
                Me.o.CRT_NAME = Me.TxtName.Text
                ' Description has no check and may be saved empty.
                Me.o.CRT_DESCRIPTION = Me.TxtDescription.Text

                If (Me.action = Util.ActionForm.[CREATE]) Then
                    ' r is true only for Yes; on No nothing is sent, though o already holds the
                    ' edited values.
                    Dim r As Boolean = MessageBox.Show(Util.GetResxMessage("TmtCarrierTypesCreateConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes
                    If (r) Then
                        Me.service.TmtCarrierTypesInsert(Me.o, Me.ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TmtCarrierTypesCreateMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ' A new object replaces the saved one, so the next save inserts another
                        ' record; the text boxes keep their values.
                        CreateObject()
                    End If
                Else
                    Dim r As Boolean = MessageBox.Show(Util.GetResxMessage("TmtCarrierTypesUpdateConfirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes
                    If (r) Then
                        Me.service.TmtCarrierTypesUpdate(Me.o, Me.ctx.UserName)
                        MessageBox.Show(Util.GetResxMessage("TmtCarrierTypesUpdateMessage"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        ' Closing happens only after a confirmed update; an update that throws
                        ' goes to the handler below and leaves the form open.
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
    ''' Empties the three text boxes but leaves the value object untouched.
    ''' </summary>
    Private Sub Clean()
        Me.TxtName.Text = String.Empty
        Me.TxtCode.Text = String.Empty
        Me.TxtDescription.Text = String.Empty
    End Sub
End Class
