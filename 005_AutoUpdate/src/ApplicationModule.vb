Imports System.Net
Imports System.IO
Imports System.Globalization
Imports System.Text
Imports System.Xml

Module ApplicationModule
    ''' <summary>
    ''' The running form; the update routines write status text and progress into its labels and
    ''' progress bar through this reference.
    ''' </summary>
    Friend myForm As FormUpdate
    Friend ExeFile As String
    ''' <summary>
    ''' Base address that the manifest name and each file's relative path are appended to, so it
    ''' needs its own trailing separator.
    ''' </summary>
    Private RemoteUri As String
    Private Key As String
    Private ManifestFile As String
    Private UserID As String
    Private CommandLine As String
    ''' <summary>
    ''' Created in ProcessUpdate and reused by ProcessFilesForUpdate for every file download, so
    ''' ProcessUpdate must run first.
    ''' </summary>
    Private myWebClient As WebClient

    Sub Main()
        Try
            Dim tc As System.Globalization.CultureInfo = New System.Globalization.CultureInfo("es-co")
            Application.CurrentCulture = tc
            Application.SetCompatibleTextRenderingDefault(False)

            ' The command line is expected as at least four "|"-separated fields: executable,
            ' remote base, manifest name and user; fewer fields end the process with exit code 1.
            Dim Params() As String = Split(Command(), "|")
            If (Params.Length < 4) Then
                Environment.Exit(1)
            End If

            ExeFile = Params(0)
            RemoteUri = Params(1)
            ManifestFile = Params(2)
            UserID = Params(3)
            ' The whole unsplit command line is kept so the relaunched executable receives exactly
            ' the same arguments.
            CommandLine = Command()

            If ExeFile = "" Or RemoteUri = "" Or ManifestFile = "" Then
                Environment.Exit(1)
            End If

            myForm = New FormUpdate
            myForm.Label1.Text = "Verificando actualizaciones de la aplicacion, por favor espere!..."
            Application.DoEvents()
            ' The form's timer starts the actual update work once the message loop is running.
            Application.Run(myForm)

        Catch ex As Exception
            ' Any startup failure still launches the application, so a broken updater does not
            ' block the user.
            StartExeFile()
            Application.Exit()
        End Try

    End Sub

    Private Sub StartExeFile()
        Try
            Dim v_Info As ProcessStartInfo
            ' ExeFile is resolved relative to the updater's own folder.
            v_Info = New ProcessStartInfo(Path.Combine(Application.StartupPath, ExeFile))
            v_Info.Arguments = CommandLine
            Process.Start(v_Info)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Counts every child node below NodeRoot at every depth, one per node, giving the progress bar
    ''' maximum; ProcessFilesForUpdate advances the bar once per child it visits, and
    ''' IncrementProgress stops at the maximum.
    ''' </summary>
    Private Function GetCountFilesForUpdate(ByRef xmlDoc As XmlDocument, ByRef NodeRoot As XmlNode, Path As String) As Integer
        Dim Contador As Integer = 0
        If (NodeRoot.HasChildNodes) Then
            For Each xNode As XmlNode In NodeRoot.ChildNodes
                Contador = Contador + 1
                If (xNode.HasChildNodes) Then
                    Contador = Contador + GetCountFilesForUpdate(xmlDoc, xNode, Path & NodeRoot.LocalName & "\")
                End If
            Next
        End If
        Return Contador
    End Function

    Private Sub descargarFic(ficFTP As String, user As String, pass As String, dirLocal As String)
        ' Get the object used to communicate with the server.
        Dim request As FtpWebRequest
        request = WebRequest.Create(ficFTP)
        request.KeepAlive = True
        request.UseBinary = False
        'Create a new Credential Object
        Dim netCred As NetworkCredential = _
        New NetworkCredential(user, pass)
        'Assign the Credentials to Request Object
        request.Credentials = netCred

        ' Specify the command to be executed.
        request.Method = "RETR"

        ' Get response stream
        Dim vbReadResponse As New StreamReader(request.GetResponse.GetResponseStream)
        Dim contents As String = vbReadResponse.ReadToEnd()
        Dim local_file As String = Path.Combine(dirLocal, Path.GetFileName(ficFTP) & ".txt")

        ' Write to file
        Dim vbLocal As New StreamWriter(local_file, False, Encoding.Default)
        vbLocal.Write(contents)
        vbLocal.Close()
        vbReadResponse.Close()

    End Sub

    Friend Sub ProcessUpdate()
        Try

            myWebClient = New WebClient
            myWebClient.DownloadFile(RemoteUri & ManifestFile, Application.StartupPath & "\" & ManifestFile)

            Dim xmlDoc As New XmlDocument()
            ' With no resolver, loading the manifest fetches no external DTDs or entities.
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(Application.StartupPath & "\" & ManifestFile)
            Dim Contador As Integer = 0
            ' Only children of the root INSTALLDIR element describe files and folders; each child
            ' path starts empty, relative to the startup folder.
            For Each Node As XmlNode In xmlDoc.SelectNodes("/INSTALLDIR")
                Contador = Contador + GetCountFilesForUpdate(xmlDoc, Node, String.Empty)
            Next

            InitProgress(Contador)

            For Each Node As XmlNode In xmlDoc.SelectNodes("/INSTALLDIR")
                ProcessFilesForUpdate(xmlDoc, Node, String.Empty)
            Next

            ' The downloaded manifest is removed only after every file was processed; an exception
            ' skips this and goes to the message box.
            File.Delete(Application.StartupPath & "\" & ManifestFile)

            myForm.Label1.Text = "Aplicacion actualizada satisfactoriamente!"
            Application.DoEvents()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally relaunches the application whether the update succeeded or failed.
            StartExeFile()
        End Try
    End Sub

    ''' <summary>
    ''' Walks the manifest tree: an element with attributes is a file (name, version, lastmodified)
    ''' and is replaced when newer; an element without attributes but with children is a folder
    ''' whose name is appended to Path before recursing.
    ''' </summary>
    Private Sub ProcessFilesForUpdate(ByRef xmlDoc As XmlDocument, ByRef NodeRoot As XmlNode, Path As String)
        Dim FormatFecha As String = "dd/MM/yyyy HH:mm:ss"
        Dim cultureObj As New CultureInfo("es-co")

        If (NodeRoot.HasChildNodes) Then
            For Each xNode As XmlNode In NodeRoot.ChildNodes
                If (xNode.Attributes IsNot Nothing AndAlso xNode.Attributes.Count > 0) Then
                    Dim xName As Object = xNode.Attributes.GetNamedItem("name").Value
                    Dim xTargetVersion As Object = xNode.Attributes.GetNamedItem("version").Value
                    ' lastmodified must match FormatFecha exactly; a parse failure is shown and
                    ' rethrown, which aborts the whole update in ProcessUpdate.
                    Dim xLastWriteTime As String = xNode.Attributes.GetNamedItem("lastmodified").Value

                    Dim remoteFileName As String
                    ' Temporary download target in the startup folder, named from the milliseconds
                    ' elapsed today.
                    remoteFileName = Application.StartupPath & "\" & Now.TimeOfDay.TotalMilliseconds
                    Dim IsUpdate As Boolean = False
                    Dim LocalFileName As String = Application.StartupPath & "\" & Path & xName
                    Dim LastWriteTime As Date
                    Try
                        LastWriteTime = Date.ParseExact(xLastWriteTime, FormatFecha, cultureObj)
                    Catch ex As Exception
                        MsgBox("Date.ParseExact " & xLastWriteTime & vbLf & ex.Message)
                        Throw ex
                    End Try

                    Dim FileExists As Boolean = File.Exists(LocalFileName)
                    If Not FileExists Then
                        IsUpdate = True
                    ElseIf xTargetVersion <> "" Then
                        Dim fileVI As FileVersionInfo = FileVersionInfo.GetVersionInfo(LocalFileName)
                        Dim TargetVersion As String = GetVersion(xTargetVersion)
                        Dim LocalVersion As String = GetVersion(fileVI.FileMajorPart & "." & fileVI.FileMinorPart & "." & fileVI.FileBuildPart & "." & fileVI.FilePrivatePart)
                        ' GetVersion pads every part to five digits, so comparing the equal-length
                        ' strings orders versions numerically, e.g. 1.10 beats 1.9 because 00010 >
                        ' 00009.
                        IsUpdate = (TargetVersion > LocalVersion)
                        If Not IsUpdate Then
                            ' Same or lower version still updates when the manifest time is later
                            ' than the local file's UTC write time.
                            IsUpdate = (Date.Compare(LastWriteTime, File.GetLastWriteTimeUtc(LocalFileName)) > 0)
                        End If
                    Else
                        'Actualizar archivos de configuracion
                        If LocalFileName.Split(CChar("."))(LocalFileName.Split(CChar(".")).Length - 1) = "config" Then
                            IsUpdate = True
                        Else
                            IsUpdate = (Date.Compare(LastWriteTime, File.GetLastWriteTimeUtc(LocalFileName)) > 0)
                        End If
                    End If

                    ' The resolved target must stay inside the startup folder, so a manifest name
                    ' containing ".." cannot write elsewhere.
                    If IsUpdate AndAlso IsInsideFolder(Application.StartupPath, LocalFileName) Then
                        myForm.Label2.Text = "Actualizando archivo " & xName & "..."
                        Application.DoEvents()
                        Try
                            myWebClient.DownloadFile(RemoteUri & Path & xName, remoteFileName)
                        Catch ex As Exception
                            Throw ex
                        End Try
                        If Not Directory.Exists(Application.StartupPath & "\" & Path) Then
                            ' Folders listed in the manifest but not yet present locally are
                            ' created before the copy.
                            Directory.CreateDirectory(Application.StartupPath & "\" & Path)
                        End If
                        File.Copy(remoteFileName, LocalFileName, True)
                        ' Stamping the manifest time onto the file makes the next run's time
                        ' comparison equal rather than greater, so the file is not fetched again.
                        File.SetLastWriteTimeUtc(LocalFileName, LastWriteTime)
                        File.Delete(remoteFileName)
                    End If
                ElseIf (xNode.HasChildNodes) Then
                    ProcessFilesForUpdate(xmlDoc, xNode, Path & xNode.LocalName & "\")
                End If
                ' Runs for every child, whether a file, a skipped file or a folder, matching the
                ' count from GetCountFilesForUpdate.
                IncrementProgress()
            Next
        End If
    End Sub

    Private Function IsInsideFolder(baseFolder As String, candidate As String) As Boolean
        Dim root As String = Path.GetFullPath(baseFolder)
        ' Appending the separator keeps a sibling such as "App2" from matching a base folder "App"
        ' by prefix.
        If Not root.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
            root &= Path.DirectorySeparatorChar
        End If
        Return Path.GetFullPath(candidate).StartsWith(root, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Function GetVersion(Version As String) As String
        ' Appending ".0.0.0" guarantees four parts: "1.2" becomes "1.2.0.0.0" and formats as
        ' 00001000020000000000; commas are accepted as separators too.
        Dim snv() As String = Split(Version.Replace(",", ".") & ".0.0.0", ".")
        Return String.Format("{0:00000}{1:00000}{2:00000}{3:00000}",
                             Int(snv(0)), Int(snv(1)), Int(snv(2)), Int(snv(3)))
    End Function

    Private Sub InitProgress(lMax As Long)
        myForm.ProgressBar1.Value = 0
        ' The Long count is narrowed to Integer for the progress bar.
        myForm.ProgressBar1.Maximum = CInt(lMax)
        Application.DoEvents()
    End Sub

    Private Sub IncrementProgress()
        With myForm.ProgressBar1
            If .Value < .Maximum Then
                .Value += 1
            End If
            Application.DoEvents()
        End With
    End Sub

    Friend Sub KillAppExe()
        ' Process names are looked up without the ".exe" extension.
        Dim AppExe As String = ExeFile.Replace(".exe", "")
        Dim atProcess() As Process = Process.GetProcessesByName(AppExe)
        For i As Integer = 0 To atProcess.Length - 1
            If UCase(atProcess(i).ProcessName) = UCase(AppExe) Then
                ' Only asks each matching process to close its main window; it does not wait for
                ' the process to exit before the update starts.
                atProcess(i).CloseMainWindow()
            End If
        Next
    End Sub
End Module
