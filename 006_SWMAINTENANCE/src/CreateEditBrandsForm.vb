''' <summary>
''' Creates or edits a brand of the current owner (QueryBrandsForm opens it with CREATE, or with EDIT
''' and the grid row), saving through the service's TmtBrandCreate / TmtBrandUpdate.
''' </summary>
Public Class CreateEditBrandsForm

    ''' <summary>
    ''' Security context shared by load and save: the owner id for new brands and the user name sent
    ''' with every service call come from it.
    ''' </summary>
    Private ctx As FensaLia.SecurityContext
    Private service As IService
    Private action As Util.ActionForm

    ''' <summary>
    ''' The brand being edited. Load fills it, and in CREATE mode it is replaced after each
    ''' successful save.
    ''' </summary>
    Private o As VMT_BRANDS_VO1
    Private _Row As DataRow = Nothing

    ''' <summary>
    ''' Row is required only for EDIT. Load reads BRD_ID and the other columns from it, so EDIT
    ''' without a row throws there, and the error is shown by Load's Catch. SetResources runs here,
    ''' so the title matches the action before the form is shown.
    ''' </summary>
    Public Sub New(ByRef ctx As FensaLia.SecurityContext, ByVal action As Util.ActionForm, Optional ByVal Row As DataRow = Nothing)
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        Me.service = New Service()
        Me.ctx = ctx
        Me.action = action
        Me._Row = Row
        SetResources()
    End Sub

    Private Sub CreateObject()
        ' Only the owner id is set here. Code, name and description are copied in from the text
        ' boxes at save time.
        Me.o = New VMT_BRANDS_VO1 With {.BRD_OWNER_ID = Me.ctx.Owner.OWN_ID}
    End Sub

    Private Sub CreateEditBrandsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If Me.action = Util.ActionForm.CREATE Then
                CreateObject()
            Else
                ' The two ids are taken from the row as they are, while the text columns go
                ' through ToString, so a DBNull text column becomes an empty string.
                Me.o = New VMT_BRANDS_VO1 With {.BRD_ID = _Row("BRD_ID"), .BRD_OWNER_ID = _Row("BRD_OWNER_ID"), .BRD_CODE = _Row("BRD_CODE").ToString,
                                                .BRD_NAME = _Row("BRD_NAME").ToString, .BRD_DESCRIPTION = _Row("BRD_DESCRIPTION").ToString}
                Me.TxtCode.Text = Me.o.BRD_CODE
                Me.TxtName.Text = Me.o.BRD_NAME
                Me.TxtDescription.Text = Me.o.BRD_DESCRIPTION
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SetResources()
        Me.Text = Util.GetResxMessage(If(Me.action = Util.ActionForm.CREATE, "TmtBrandsNameCreateFrm", "TmtBrandsNameUpdateFrm"))
        LblTitle.Text = Me.Text
        LblName.Text = Util.GetResxMessage("AppNameLbl")
        LblDescription.Text = Util.GetResxMessage("AppDescriptionLbl")
        LblCode.Text = Util.GetResxMessage("AppCodeLbl")
        BtnSave.Text = Util.GetResxMessage("AppSaveBtn")
        BtnClose.Text = Util.GetResxMessage("AppCloseBtn")
        GrpSearch.Text = Util.GetResxMessage("AppInformationGrp")
    End Sub

    Private Function ValidateFields() As Boolean
        ' Only an exactly empty box is rejected, because there is no Trim, so a code of spaces
        ' passes. The checks return at the first failure, so only one message is shown.
        If Me.TxtCode.Text = String.Empty Then
            MessageBox.Show(Util.GetResxMessage("TmtBrandsValidateCode"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        If Me.TxtName.Text = String.Empty Then
            MessageBox.Show(Util.GetResxMessage("TmtBrandsValidateName"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Return True
    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If Not ValidateFields() Then Return
            ' The texts are copied into o before the confirm question, so answering No leaves them
            ' in o, but nothing is sent to the service.
            Me.o.BRD_CODE = Me.TxtCode.Text
            Me.o.BRD_NAME = Me.TxtName.Text
            Me.o.BRD_DESCRIPTION = Me.TxtDescription.Text
            ' Key is the prefix of two resource names, e.g. "TmtBrandsCreate" gives
            ' "TmtBrandsCreateConfirm" and "TmtBrandsCreateMessage".
            Dim Key = If(Me.action = Util.ActionForm.CREATE, "TmtBrandsCreate", "TmtBrandsUpdate")
            If MessageBox.Show(Util.GetResxMessage(Key & "Confirm"), Util.GetResxMessage("AppMessageConfirm"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
            If Me.action = Util.ActionForm.CREATE Then
                Me.service.TmtBrandCreate(Me.o, Me.ctx.Owner.OWN_ID, Me.ctx.UserName)
                ' A fresh object means the next save creates another brand instead of resending
                ' this one. The text boxes keep their values.
                CreateObject()
            Else
                Me.service.TmtBrandUpdate(Me.o, Me.ctx.UserName)
            End If
            MessageBox.Show(Util.GetResxMessage(Key & "Message"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' In CREATE mode the form stays open for further entries, and no DialogResult is set
            ' in either mode.
            If Me.action = Util.ActionForm.EDIT Then Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
