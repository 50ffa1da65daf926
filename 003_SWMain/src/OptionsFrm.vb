Imports System.IO
Imports System.Xml

''' <summary>
''' The node settings of this installation (host, port, service, user...): kept in the program's own
''' encrypted appDalvodex.config, from which the next start writes the connection strings.
''' </summary>
Public Class OptionsFrm
    Inherits Form

    ''' <summary>
    ''' The order of this array sets the order of the rows on screen. Every key must exist as an add
    ''' element under /configuration/appSettings, or saving fails when SetAttribute is called on
    ''' Nothing.
    ''' </summary>
    Private ReadOnly Keys As String() = {"NodeName", "NodeProtocol", "NodeHost", "NodePort", "NodeServer", "NodeServiceName", "NodeSid", "NodeUserName", "NodePassword"}
    ''' <summary>
    ''' Boxes maps each key to its TextBox, so saving reads the box for the same key it writes.
    ''' </summary>
    Private ReadOnly Boxes As New Dictionary(Of String, TextBox)
    Private ctx As FensaLia.SecurityContext
    Friend WithEvents BtnSave As New Button With {.Text = "Guardar", .Width = 90}
    Friend WithEvents BtnClose As New Button With {.Text = "Cerrar", .Width = 90}

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        ctx = _ctx
        Text = "Opciones: nodo"
        ' With nine keys the height is 40 + 9 * 30 + 40 = 350, leaving room for the button row.
        ClientSize = New Size(420, 40 + Keys.Length * 30 + 40)
        Dim y As Integer = 16
        For Each k In Keys
            Controls.Add(New Label With {.Text = k, .Location = New Point(12, y + 3), .AutoSize = True})
            ' Each box starts with the value currently held in AppConfiguration.Settings.
            Dim t As New TextBox With {.Name = k, .Location = New Point(150, y), .Width = 250, .Text = AppConfiguration.Settings(k)}
            If k = "NodePassword" Then t.UseSystemPasswordChar = True
            Boxes.Add(k, t)
            Controls.Add(t)
            y += 30
        Next
        BtnSave.Location = New Point(210, y + 10)
        BtnClose.Location = New Point(310, y + 10)
        Controls.AddRange({BtnSave, BtnClose})
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Steps in order: decrypt, load and edit the XML, save it, then encrypt again. The XML
            ' is read only after the decryption step has run.
            AppModule.DecryptFile(AppModule.AppConfigFile, AppModule.AppConfigFileOut)
            Dim doc As New XmlDocument()
            doc.Load(AppModule.AppConfigFile)
            For Each k In Keys
                Dim node = CType(doc.SelectSingleNode("/configuration/appSettings/add[@key='" & k & "']"), XmlElement)
                node.SetAttribute("value", Boxes(k).Text.Trim())
                ' The in-memory settings are updated as well, so PasswordDialogBox checks the new
                ' NodePassword without a restart.
                AppConfiguration.Settings(k) = Boxes(k).Text.Trim()
            Next
            doc.Save(AppModule.AppConfigFile)
            AppModule.EncryptFile(AppModule.AppConfigFile, AppModule.AppConfigFileOut)
            MessageBox.Show(Util.GetResxMessage("OptionsFrmSavedAlert"), Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' A failure part-way through the loop leaves the earlier keys already changed in
            ' AppConfiguration.Settings, even though the file was not saved.
            CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub
End Class
