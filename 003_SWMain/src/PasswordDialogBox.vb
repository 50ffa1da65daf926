''' <summary>
''' Asks for the password that guards the node options: the current node's database password.
''' Answers OK only when it matches.
''' </summary>
Public Class PasswordDialogBox
    Inherits Form

    Friend WithEvents TxtPassword As New TextBox With {.UseSystemPasswordChar = True, .Location = New Point(12, 32), .Width = 260}
    Friend WithEvents BtnOk As New Button With {.Text = "Aceptar", .Location = New Point(116, 64)}
    Friend WithEvents BtnCancel As New Button With {.Text = "Cancelar", .Location = New Point(197, 64), .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "Contraseña"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(284, 100)
        Controls.Add(New Label With {.Text = "Contraseña de administración:", .Location = New Point(12, 12), .AutoSize = True})
        Controls.AddRange({TxtPassword, BtnOk, BtnCancel})
        ' Enter tries the password, and Esc or Cancel closes the dialog with Cancel.
        AcceptButton = BtnOk
        CancelButton = BtnCancel
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        ' An empty entry is always refused. Otherwise the text must equal the in-memory
        ' NodePassword, which OptionsFrm updates when it saves.
        If TxtPassword.Text <> "" AndAlso TxtPassword.Text = AppConfiguration.Settings("NodePassword") Then
            DialogResult = DialogResult.OK
        Else
            ' On a wrong password the dialog stays open, with the text selected so the next
            ' keystroke replaces it.
            MessageBox.Show(Util.GetResxMessage("PasswordDialogBoxWrongAlert"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TxtPassword.SelectAll()
            TxtPassword.Focus()
        End If
    End Sub
End Class
