''' <summary>
''' Runs the SQL*Loader tool on a background worker to load a per-user CSV file into the database,
''' then shows the loader's log in a text box. Initialize stores the security context and user id
''' and starts the worker. The worker runs ExecuteSqlLoader, which clears old output files, runs the
''' loader through CMD and waits for its log. It leaves its results in the shared fields texto,
''' textoErrorLog and bad. RunWorkerCompleted reads those fields on the UI thread, turns the parent
''' form's Back and Next buttons back on and shows the bad-file button when rejected rows were
''' written.
''' </summary>
Public Class InterfaceRegulatoryForm3

    Private ctx As FensaLia.SecurityContext
    Private Uid As String

    ''' <summary>
    ''' Uid must be stored before StartWorker1, because ExecuteSqlLoader builds every file name from
    ''' it.
    ''' </summary>
    Public Sub Initialize(ByRef _ctx As FensaLia.SecurityContext, ByVal Uid As String)
        Me.ctx = _ctx
        Me.Uid = Uid
        StartWorker1()
        ' This button state is only provisional: RunWorkerCompleted sets it again from the bad
        ' flag.
        BtnViewBadFile.Enabled = System.IO.File.Exists(files + ".bad")
        SetResources()
    End Sub

    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtItemsInterfaceNameFrm")
        BtnViewBadFile.Text = Util.GetResxMessage("TmtInterface3ShowBadBtn")
        GrpInfoProcess.Text = Util.GetResxMessage("TmtInterface3Step3Grb")

    End Sub

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Me.ctx = _ctx
        TxtLog.Text = String.Empty

    End Sub
    Private texto As String
    ''' <summary>
    ''' Base path without an extension; the loader and the click handler add .csv, .log or .bad to
    ''' it.
    ''' </summary>
    Private files As String
    ''' <summary>
    ''' A non-empty value marks a failure and is shown in place of the log text.
    ''' </summary>
    Private textoErrorLog As String = String.Empty
    Private bad As Boolean = False
    Private Sub ExecuteSqlLoader()
        Try
            Dim Action As String = String.Empty
            Dim ctlfile = IO.Directory.GetCurrentDirectory + "\Resources\iteminbworks.ctl"
            ' For example, Uid "u1" gives Temp\iteminbworks_u1, so the data file read is
            ' Temp\iteminbworks_u1.csv.
            files = IO.Directory.GetCurrentDirectory + "\Temp\" + "iteminbworks_" + Uid
            Dim QtyLines As Long = 0


            AppModule.InitializeAppConfiguration()

            ' Placeholder {1} is used three times, so the log, bad and data files all share the
            ' base path.
            Dim Cmd As String = String.Format("SQLLDR CONTROL='{0}' LOG='{1}.log' BAD='{1}.bad' DATA='{1}.csv'", ctlfile, files)
            ' The userid goes to the loader's standard input, not onto its command line.
            Dim UserId As String = AppConfiguration.Settings("NodeUserName").Trim() + "/" +
                            AppConfiguration.Settings("NodePassword").Trim() + "@//" +
                            AppConfiguration.Settings("NodeHost").Trim() + ":" +
                            AppConfiguration.Settings("NodePort").Trim() + "/" +
                            AppConfiguration.Settings("NodeServiceName").Trim()

            ' Old log and bad files are deleted first, so their presence afterwards reflects only
            ' this run; a stale .bad would otherwise set bad.
            If System.IO.File.Exists(files + ".log") Then System.IO.File.Delete(files + ".log")
            If System.IO.File.Exists(files + ".bad") Then System.IO.File.Delete(files + ".bad")
            bad = False
            ExecCommand(Cmd, QtyLines, IO.Directory.GetCurrentDirectory + "\Temp\", UserId)

            Dim stopwatch As Stopwatch = Stopwatch.StartNew()
            System.Threading.Thread.Sleep(0)
            stopwatch.Stop()

            ' If no log exists yet, it waits two seconds once before checking again.
            If Not System.IO.File.Exists(files + ".log") Then
                stopwatch = Stopwatch.StartNew()
                System.Threading.Thread.Sleep(2000)
                stopwatch.Stop()
            End If
            If System.IO.File.Exists(files + ".log") Then
                Try
                    Dim flag As Boolean = VerifyLog(files + ".log")

                    ' The loop polls every 500 ms until VerifyLog can open the log, that is, until
                    ' the loader has released it.
                    While flag = False
                        stopwatch = Stopwatch.StartNew()
                        System.Threading.Thread.Sleep(500)
                        stopwatch.Stop()
                        flag = VerifyLog(files + ".log")


                    End While
                    Dim str As New IO.StreamReader(files + ".log", System.Text.Encoding.Default)
                    texto = str.ReadToEnd()
                    str.Close()
                    str.Dispose()
                    If System.IO.File.Exists(files + ".bad") Then
                        bad = True
                    End If

                Catch ex As Exception
                    ' The exception goes on to the outer Catch, which puts its message in
                    ' textoErrorLog.
                    Throw
                End Try
            Else
                textoErrorLog = Util.GetResxMessage("TmtOwnersTplNotLogLbl")
            End If

        Catch ex As Exception
            textoErrorLog = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Opening a reader and disposing it at once tests only whether the file can be opened; any
    ''' exception, such as a sharing lock, yields False.
    ''' </summary>
    Private Function VerifyLog(ByVal path As String) As Boolean
        Try
            Using fichero As New System.IO.StreamReader(path, System.Text.Encoding.Default)
                Return True
            End Using

        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs the command hidden through CMD /c in the given working directory.
    ''' </summary>
    Private Sub ExecCommand(ByVal Command As String, ByVal QtyLines As Long, ByVal Path As String, ByVal UserId As String)
        Using myProcess As New System.Diagnostics.Process()
            'Show hidden command line
            Dim _cmd As String = "CMD.EXE"
            Dim _timeout As Long = 70 * QtyLines

            myProcess.StartInfo = New ProcessStartInfo(_cmd)
            myProcess.StartInfo.Arguments = "/c " + Command
            myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            myProcess.StartInfo.CreateNoWindow = True
            myProcess.StartInfo.RedirectStandardOutput = True
            myProcess.StartInfo.RedirectStandardError = True
            ' Standard input is redirected so the connect string reaches the loader through a
            ' pipe.
            myProcess.StartInfo.RedirectStandardInput = True
            myProcess.StartInfo.UseShellExecute = False
            myProcess.StartInfo.WorkingDirectory = Path

            myProcess.Start()
            myProcess.StandardInput.WriteLine(UserId)
            ' Closing standard input tells the loader that no more input follows.
            myProcess.StandardInput.Close()
            ' Asynchronous reads drain the redirected output and error pipes, so the child process
            ' does not block when a pipe fills.
            myProcess.BeginOutputReadLine()
            myProcess.BeginErrorReadLine()
            myProcess.WaitForExit()
            myProcess.Close()
            Dim stopwatch As Stopwatch = Stopwatch.StartNew()
            ' A one-second pause after exit gives the log time to appear before the caller checks
            ' for it.
            System.Threading.Thread.Sleep(1000)
            stopwatch.Stop()
        End Using
    End Sub

    Private Sub BtnViewBadFile_Click(sender As Object, e As EventArgs) Handles BtnViewBadFile.Click
        If System.IO.File.Exists(files + ".bad") Then
            Process.Start("notepad.exe", files + ".bad")
        End If
    End Sub

#Region "Background"
    WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    Sub StartWorker1()
        ' Calling RunWorkerAsync on a busy worker would throw, so a second start is ignored.
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If
        LoadingCircle1.NumberSpoke = 90
        LoadingCircle1.SpokeThickness = 3
        LoadingCircle1.InnerCircleRadius = 20
        LoadingCircle1.OuterCircleRadius = 25
        LoadingCircle1.RotationSpeed = 10
        LoadingCircle1.Visible = True
        LoadingCircle1.Active = True
        ' Clears any earlier failure so it is not shown for this run.
        textoErrorLog = String.Empty
        BackgroundWorker1.RunWorkerAsync()
        ' The parent must be an InterfaceRegulatoryMDI; its navigation buttons stay disabled while
        ' the load runs.
        Dim form As InterfaceRegulatoryMDI = Me.ParentForm
        form.BtnBack.Enabled = False
        form.BtnNext.Enabled = False
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles _
BackgroundWorker1.DoWork
        Try
            ' Exceptions are already recorded in textoErrorLog by ExecuteSqlLoader; anything left
            ' over is swallowed here.
            ExecuteSqlLoader()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            LoadingCircle1.Visible = False
            LoadingCircle1.Active = False


            ' Error text takes precedence: when textoErrorLog is empty, the log text read by the
            ' worker is shown.
            TxtLog.Text = IIf(Not String.IsNullOrEmpty(textoErrorLog), textoErrorLog, texto)

            ' Moves the caret to the end and scrolls there, so the end of the log is visible.
            TxtLog.SelectionStart = TxtLog.TextLength
            TxtLog.ScrollToCaret()

            Dim form As InterfaceRegulatoryMDI = Me.ParentForm
            form.BtnBack.Enabled = True
            form.BtnNext.Enabled = True

            ' The bad-file button appears only when the loader wrote a .bad file during this run.
            BtnViewBadFile.Visible = bad
            BtnViewBadFile.Enabled = bad

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

End Class
