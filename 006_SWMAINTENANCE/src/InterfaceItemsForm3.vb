' Runs an external loader through CMD on a background worker to load a per-user CSV from the Temp
' folder, then shows the loader's log, or an error message, in a text box. Initialize must set Uid
' before the worker starts, because the worker builds the shared base path in files from it. On
' the worker thread, ExecuteSqlLoader runs the loader, waits for its log and stores the text in
' texto or an error in textoErrorLog. RunWorkerCompleted then shows one of them and refreshes the
' bad-file button. The parent InterfaceItemsMDI's Back and Next buttons stay disabled while the
' load runs.
Imports System.IO
Imports System.ComponentModel
Public Class InterfaceItemsForm3
    Private ctx As FensaLia.SecurityContext
    Private Uid As String
    Private files As String
    Private texto As String
    Private textoErrorLog As String = String.Empty
    ''' <summary>
    ''' DoWork runs on a pool thread, so it touches only fields. The control updates happen in
    ''' RunWorkerCompleted, which is raised on the thread that started the worker.
    ''' </summary>
    Dim WithEvents BackgroundWorker1 As New BackgroundWorker


    Public Sub Initialize(ByRef _ctx As FensaLia.SecurityContext, Uid As String)
        ctx = _ctx
        Me.Uid = Uid

        StartWorker1()

        BtnViewBadFile.Enabled = File.Exists(files + ".bad")
        SetResources()
    End Sub

    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtItemsInterfaceNameFrm")
        BtnViewBadFile.Text = Util.GetResxMessage("TmtInterface3ShowBadBtn")
        GrpInfoProcess.Text = Util.GetResxMessage("TmtInterface3Step3Grb")
    End Sub

    ''' <summary>
    ''' Uid is not set here, so Initialize must follow before any load can build its file names.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        ctx = _ctx
        TxtLog.Text = String.Empty
    End Sub

    Private Sub ExecuteSqlLoader()
        Try
            Dim log As String = String.Empty
            Dim pathFile As String = Directory.GetCurrentDirectory + "\Resources\" + "mntce_items.ctl"
            ' The base path has no extension; the loader's .log, .bad and .csv files, the bad-file
            ' button and the completion handler all add their own to it.
            files = Directory.GetCurrentDirectory + "\Temp\" + "mntce_items_" + Uid
            Dim fileData As Long = 0

            AppModule.InitializeAppConfiguration()
            ' Both {1} placeholders take the same base path, so every file of one run shares the
            ' name of the user's Uid.
            Dim command As String = String.Format("SQLLDR CONTROL='{0}' LOG='{1}.log' BAD='{1}.bad' DATA='{1}.csv'", pathFile, files)
            ' The userid goes to the loader's standard input, not onto its command line.
            Dim userId As String = AppConfiguration.Settings("NodeUserName").Trim() + "/" + AppConfiguration.Settings("NodePassword").Trim() + "@//" + AppConfiguration.Settings("NodeHost").Trim() + ":" + AppConfiguration.Settings("NodePort").Trim + "/" + AppConfiguration.Settings("NodeServiceName").Trim()

            ' Removing the files of a previous run means the log wait below and the bad-file
            ' button only see files written by this run.
            If File.Exists(files + ".log") Then File.Delete(files + ".log")
            If File.Exists(files + ".bad") Then File.Delete(files + ".bad")
            ' fileData stays 0, so ExecCommand waits until the loader exits rather than using a
            ' timeout.
            ExecCommand(command, fileData, Directory.GetCurrentDirectory + "\Temp\", userId)

            Dim sw As Stopwatch = Stopwatch.StartNew()
            System.Threading.Thread.Sleep(0)
            sw.Stop()
            ' If the log is not there yet, it waits two seconds once before the single check that
            ' follows.
            If File.Exists(files + ".log") = False Then
                sw = Stopwatch.StartNew()
                System.Threading.Thread.Sleep(2000)
                sw.Stop()
            End If

            If File.Exists(files + ".log") Then
                Try
                    ' Retries every 500 ms until the log can be opened for reading.
                    While Not VerifyLog(files + ".log")
                        sw = Stopwatch.StartNew()
                        System.Threading.Thread.Sleep(500)
                        sw.Stop()
                    End While

                    Dim sr As StreamReader = New StreamReader(files + ".log", System.Text.Encoding.Default)
                    texto = sr.ReadToEnd()
                    sr.Close()
                    sr.Dispose()

                Catch ex As Exception
                    ' The rethrow lands in the outer Catch, so a read failure reaches the user as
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
    ''' Returns True only if a reader can be opened on the file, which fails while another process
    ''' holds it in a way that blocks reading. The reader is closed at once.
    ''' </summary>
    Private Function VerifyLog(ByVal path As String) As Boolean
        Dim stream As StreamReader
        Try
            stream = New StreamReader(path, System.Text.Encoding.Default)
            stream.Dispose()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    Private Sub ExecCommand(Command As String, QtyLines As Long, Path As String, UserId As String)
        Using processCommand As New Process()

            Dim filename As String = "CMD.EXE"
            ' Allows 70 ms per data line, so 1,000 lines give a 70,000 ms wait. With zero lines
            ' it waits until the loader exits.
            Dim maxTime As Long = 70 * QtyLines


            processCommand.StartInfo = New ProcessStartInfo(filename)
            processCommand.StartInfo.Arguments = "/c " + Command
            processCommand.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            processCommand.StartInfo.CreateNoWindow = True
            processCommand.StartInfo.RedirectStandardOutput = True
            processCommand.StartInfo.RedirectStandardError = True
            processCommand.StartInfo.RedirectStandardInput = True
            processCommand.StartInfo.UseShellExecute = False
            processCommand.StartInfo.WorkingDirectory = Path

            processCommand.Start()
            ' Closing standard input after the userid line signals end of input, so the child does
            ' not wait for more.
            processCommand.StandardInput.WriteLine(UserId)
            processCommand.StandardInput.Close()
            ' Both redirected streams are read asynchronously with no handlers attached, so the
            ' output is discarded. Reading them keeps the child from blocking on a full pipe.
            processCommand.BeginOutputReadLine()
            processCommand.BeginErrorReadLine()
            If maxTime > 0 Then
                processCommand.WaitForExit(maxTime)
            Else
                processCommand.WaitForExit()
            End If
            processCommand.Close()
            Dim sw As Stopwatch = Stopwatch.StartNew()
            System.Threading.Thread.Sleep(1000)
            sw.Stop()
        End Using
    End Sub

    Private Sub BtnViewBadFile_Click(sender As Object, e As EventArgs) Handles BtnViewBadFile.Click
        If File.Exists(files + ".bad") Then
            Process.Start("notepad.exe", files + ".bad")
        End If
    End Sub

#Region "Modules of Background Worker"
    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is already busy, so a second call during a load does
        ' nothing.
        If Not BackgroundWorker1.IsBusy Then
            LoadingCircle1.NumberSpoke = 90
            LoadingCircle1.SpokeThickness = 3
            LoadingCircle1.InnerCircleRadius = 20
            LoadingCircle1.OuterCircleRadius = 25
            LoadingCircle1.RotationSpeed = 10

            LoadingCircle1.Visible = True
            LoadingCircle1.Active = True
            textoErrorLog = String.Empty
            BackgroundWorker1.RunWorkerAsync()
            ' The form must be hosted in an InterfaceItemsMDI, or DirectCast throws.
            Dim myFrm = DirectCast(Me.ParentForm, InterfaceItemsMDI)
            myFrm.BtnBack.Enabled = False
            myFrm.BtnNext.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' ExecuteSqlLoader puts its own error into textoErrorLog, so nothing is reported here.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ExecuteSqlLoader()
        Catch
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            LoadingCircle1.Visible = False
            LoadingCircle1.Active = False

            ' A non-empty error message takes precedence over the log text. The caret is then
            ' moved to the end so the loader's summary lines are visible.
            TxtLog.Text = IIf(Not String.IsNullOrEmpty(textoErrorLog), textoErrorLog, texto)
            TxtLog.SelectionStart = TxtLog.TextLength
            TxtLog.ScrollToCaret()
            BtnViewBadFile.Enabled = File.Exists(files + ".bad")
            Dim myFrm = DirectCast(Me.ParentForm, InterfaceItemsMDI)
            myFrm.BtnBack.Enabled = True
            myFrm.BtnNext.Enabled = True
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

End Class
