''' <summary>
''' Changes the password of a user whose password must be changed (PK_MAINTENANCE_SP_SET_USER_PASSOWRD).
''' </summary>
Public Class ChangePasswordFrm
    Inherits Form

    ''' <summary>
    ''' UsrId and UserName are sent unchanged to SP_SET_USER_PASSWORD. UserName is also shown on the
    ''' form.
    ''' </summary>
    Private UsrId As Integer
    Private UserName As String
    Private ServiceMain As IServiceMain = New ServiceMain()
    Friend WithEvents TxtOld As New TextBox With {.UseSystemPasswordChar = True, .Location = New Point(170, 44), .Width = 180}
    Friend WithEvents TxtNew As New TextBox With {.UseSystemPasswordChar = True, .Location = New Point(170, 74), .Width = 180}
    Friend WithEvents TxtConfirm As New TextBox With {.UseSystemPasswordChar = True, .Location = New Point(170, 104), .Width = 180}
    Friend WithEvents BtnOk As New Button With {.Text = "Cambiar", .Location = New Point(194, 140)}
    ''' <summary>
    ''' Cancel closes the form with DialogResult.Cancel without running any checks. As CancelButton
    ''' it also answers Esc.
    ''' </summary>
    Friend WithEvents BtnCancel As New Button With {.Text = "Cancelar", .Location = New Point(275, 140), .DialogResult = DialogResult.Cancel}

    Public Sub New(ByVal UsrId As Integer, ByVal UserName As String)
        Me.UsrId = UsrId
        Me.UserName = UserName
        Text = "Modificar Contraseña"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(364, 178)
        Controls.Add(New Label With {.Text = "Usuario: " & UserName, .Location = New Point(12, 14), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Contraseña actual:", .Location = New Point(12, 47), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Nueva contraseña:", .Location = New Point(12, 77), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Confirmar contraseña:", .Location = New Point(12, 107), .AutoSize = True})
        Controls.AddRange({TxtOld, TxtNew, TxtConfirm, BtnOk, BtnCancel})
        ' Enter clicks BtnOk. BtnOk has no DialogResult, so the form stays open until BtnOk_Click
        ' sets one.
        AcceptButton = BtnOk
        CancelButton = BtnCancel
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        ' An empty current or new password is refused here. An empty confirmation falls to the
        ' mismatch test.
        If TxtOld.Text = "" Or TxtNew.Text = "" Then
            MessageBox.Show(Util.GetResxMessage("LoginFrmPasswordAlert"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ElseIf TxtNew.Text <> TxtConfirm.Text Then
            ' The new password must equal the confirmation text exactly, or the service is never
            ' called.
            MessageBox.Show(Util.GetResxMessage("ChangePasswordFrmMismatchAlert"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Try
                ' Any exception from the service, including a refused change, goes to Catch.
                ' DialogResult stays unset there, so the user can correct the entries and try
                ' again.
                ServiceMain.SP_SET_USER_PASSWORD(UsrId, TxtOld.Text, TxtNew.Text, UserName)
                MessageBox.Show(Util.GetResxMessage("ChangePasswordFrmChangedAlert"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Setting DialogResult closes the modal form and tells the caller the change went
                ' through.
                DialogResult = DialogResult.OK
            Catch ex As Exception
                MessageBox.Show(ex.Message, Util.GetResxMessage("AppUnauthorizedActionAlert"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub
End Class
