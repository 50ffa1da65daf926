Imports System.IO
Imports System.Net
Imports System.Xml

''' <summary>
''' Extensions and updates: compares the repository's ServerManifest.xml (the URL of
''' TRP_VERSION_CONTROL for this version) with the files of the installation and, on Download,
''' hands over to AutoUpdate.exe.
''' </summary>
Public Class UpdatesFrm
    Inherits Form

    Private ServiceMain As IServiceMain = New ServiceMain()
    Friend WithEvents LblStatus As New Label With {.Location = New Point(12, 16), .Size = New Size(400, 60)}
    Friend WithEvents BtnDownload As New Button With {.Text = "Descargar", .Location = New Point(236, 84), .Enabled = False}
    Friend WithEvents BtnClose As New Button With {.Text = "Cerrar", .Location = New Point(326, 84), .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "Extenciones y actualizaciones"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(420, 120)
        Controls.AddRange({LblStatus, BtnDownload, BtnClose})
        CancelButton = BtnClose
    End Sub

    Private Sub UpdatesFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The repository URL is read on every load and kept in AppModule, so BtnDownload_Click
            ' hands the updater the same URL.
            AppModule.CurrentRepositoyUrl = ServiceMain.GetCurrentRepositoyUrl()
            Dim doc As New XmlDocument()
            ' With no resolver, parsing the downloaded manifest does not fetch any external
            ' resources.
            doc.XmlResolver = Nothing
            Using wc As New WebClient()
                ' The file name is appended straight to the URL, so the stored URL has to end with
                ' its path separator for the request to reach the manifest.
                doc.LoadXml(wc.DownloadString(AppModule.CurrentRepositoyUrl & "ServerManifest.xml"))
            End Using
            ' Counting starts at the manifest's root element, matched against the folder the
            ' program runs from.
            Dim n As Integer = CountNewer(doc.DocumentElement, Application.StartupPath)
            ' With nothing newer, the Download button stays disabled.
            If n = 0 Then
                LblStatus.Text = Util.GetResxMessage("UpdatesFrmNoUpdatesAvailable")
            Else
                LblStatus.Text = String.Format(Util.GetResxMessage("UpdateFrmThereAreNUpgradeAvailable"), n) & vbLf & Util.GetResxMessage("UpdatesFrmThereIsAnUpdateAvailable")
                BtnDownload.Enabled = True
            End If
        Catch ex As Exception
            ' A network, parse or date-format failure lands here, and Download stays disabled.
            LblStatus.Text = Util.GetResxMessage("UpdateFrmErrorQueryingUpdates") & vbLf & ex.Message
        End Try
    End Sub

    ''' <summary>Files of the manifest missing here or modified there later than here.</summary>
    Private Function CountNewer(Node As XmlNode, Folder As String) As Integer
        Dim n As Integer = 0
        For Each x As XmlNode In Node.ChildNodes
            ' A FileInfo element names a file inside Folder. Any other element is a subfolder
            ' named after the element and is walked recursively. Non-element nodes such as
            ' comments are skipped.
            If x.Name = "FileInfo" Then
                Dim local As String = Path.Combine(Folder, x.Attributes("name").Value)
                ' lastmodified must follow exactly dd/MM/yyyy HH:mm:ss, or ParseExact throws and
                ' the error surfaces in UpdatesFrm_Load.
                Dim remote As Date = Date.ParseExact(x.Attributes("lastmodified").Value, "dd/MM/yyyy HH:mm:ss", New Globalization.CultureInfo("es-co"))
                ' The manifest time is compared with the local write time in UTC plus one second.
                ' A local file at 10:00:00 is not counted against 10:00:01, but is counted against
                ' 10:00:02. A missing file always counts.
                If Not File.Exists(local) OrElse remote > File.GetLastWriteTimeUtc(local).AddSeconds(1) Then n += 1
            ElseIf x.NodeType = XmlNodeType.Element Then
                n += CountNewer(x, Path.Combine(Folder, x.Name))
            End If
        Next
        Return n
    End Function

    Private Sub BtnDownload_Click(sender As Object, e As EventArgs) Handles BtnDownload.Click
        Try
            ' AutoUpdate.exe is expected in the program's own folder.
            Dim p As New ProcessStartInfo(Application.StartupPath & "\AutoUpdate.exe")
            ' The updater gets one argument string joined by "|": the program's exe name, the
            ' repository URL, the manifest name and "user".
            p.Arguments = Application.ProductName & ".exe|" & AppModule.CurrentRepositoyUrl & "|ServerManifest.xml|user"
            Process.Start(p)
            ' The process exits with code 1 straight after starting the updater, leaving the
            ' updater to run without this process.
            Environment.Exit(1)
        Catch ex As Exception
            ' If the updater cannot be started, the error is shown and the program keeps running.
            MessageBox.Show(Util.GetResxMessage("UpdateFrmErrorInstallingUpdates") & vbLf & ex.Message, Util.GetResxMessage("AppMessage"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
