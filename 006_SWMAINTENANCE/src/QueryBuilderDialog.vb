''' <summary>
''' Lets the user edit an SQL statement filled in by the constructor and returns the edited text
''' through a shadowed ShowDialog. OK accepts the text only when the service validation throws
''' nothing.
''' </summary>
Public Class QueryBuilderDialog
    Private serviceMantenimiento As New Service()

    Public Sub New(sql As String)
        MyBase.New()
        Me.InitializeComponent()
        Me.TxtSQL.Text = sql
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' Any exception counts as invalid SQL; DialogResult stays unset, so the dialog remains
            ' open for correction.
            serviceMantenimiento.ValidarSentenciaSql(Me.TxtSQL.Text)
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Sentencia SQL no valida!", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.TxtSQL.Text = Nothing
        Me.Close()
    End Sub


    ''' <summary>
    ''' Returns the text after OK; after Cancel or any other close it is empty.
    ''' </summary>
    Public Shadows Function ShowDialog() As String

        ' Shadows applies only through a QueryBuilderDialog reference; through a Form reference
        ' the base ShowDialog returns a DialogResult.
        If MyBase.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            Return String.Empty
        End If
        Return Me.TxtSQL.Text
    End Function

End Class
