' Runs an Oracle SQL*Loader import of an item-location CSV for one user id on a background worker,
' then shows the loader's log in a text box. Initialize stores the context and id and starts the
' worker. The worker builds the Temp file paths, clears the old log and bad files, launches SQLLDR
' through CMD and waits until the log can be read. The fields files, texto, textoErrorLog and bad
' carry results from the worker thread to RunWorkerCompleted, which fills the UI and re-enables
' the parent form's navigation buttons.
Imports System.Threading
Imports System.ComponentModel
Imports System.IO

Public Class InterfaceItemsLocationForm3
    Private ctx As FensaLia.SecurityContext
    Private Uid As String
    Private files As String
    Private texto As String
    ''' <summary>
    ''' When not empty, this text is shown instead of the loader log.
    ''' </summary>
    Private textoErrorLog As String = String.Empty
    ''' <summary>
    ''' Set to True only when a .bad file of rejected rows exists after the log was read, and it
    ''' then shows the button that opens that file.
    ''' </summary>
    Private bad As Boolean = False

    Public Sub Initialize(ByRef _ctx As FensaLia.SecurityContext, ByVal Uid As String)
        ctx = _ctx
        Me.Uid = Uid
        StartWorker1()
        BtnViewBadFile.Enabled = System.IO.File.Exists(files + ".bad")
        SetResources()
    End Sub

    Private Sub SetResources()
        Me.Text = GetResxMessage("VinLpnRelocateInterfaceNameFrm")
        BtnViewBadFile.Text = GetResxMessage("TmtInterface3ShowBadBtn")
        GrpInfoProcess.Text = GetResxMessage("TmtInterface3Step3Grb")
    End Sub
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx
        TxtLog.Text = String.Empty
    End Sub


    Private Sub ExecuteSqlLoader()
        Try
            Dim strLink As String = String.Empty
            Dim Command As String
            Dim Control As String
            Control = Directory.GetCurrentDirectory() + "\Resources\item_location.ctl"

            ' CHANGE TO ORACLE LOADER FILES
            files = Directory.GetCurrentDirectory() + "\Temp\item_location_" + Uid
            Dim QtyLines As Long = 0
            AppModule.InitializeAppConfiguration()
            ' Placeholder {1} is reused, so the log, bad and data files all share the base path in
            ' files.
            Command = String.Format("SQLLDR CONTROL='{0}' LOG='{1}.log' BAD='{1}.bad' DATA='{1}.csv'", Control, files)
            ' The userid goes to the loader's standard input, not onto its command line.
            Dim UserId As String = AppConfiguration.Settings("NodeUserName").Trim() + "/" + AppConfiguration.Settings("NodePassword").Trim() + "@//" + AppConfiguration.Settings("NodeHost").Trim() + ":" + AppConfiguration.Settings("NodePort").Trim() + "/" + AppConfiguration.Settings("NodeServiceName").Trim()
            ' Old outputs are removed so that a log or bad file found afterwards can only come
            ' from this run.
            If System.IO.File.Exists(files + ".log") Then System.IO.File.Delete(files + ".log")
            If System.IO.File.Exists(files + ".bad") Then System.IO.File.Delete(files + ".bad")
            bad = False
            ExecCommand(Command, QtyLines, Directory.GetCurrentDirectory() + "\Temp\", UserId)

            Dim timer As Stopwatch = Stopwatch.StartNew()
            System.Threading.Thread.Sleep(0)
            timer.Stop()

            ' Verifying that the log file exists
            If Not System.IO.File.Exists(files + ".log") Then 'read the log file after 2 seconds
                timer = Stopwatch.StartNew()
                System.Threading.Thread.Sleep(2000)
                timer.Stop()
            End If


            If File.Exists(files + ".log") Then

                Try

                    ' The loop polls every 500 ms and only leaves once the log can be opened, so a
                    ' log that never becomes readable keeps the worker here.
                    Dim islock As Boolean = VerifyLog(files + ".log")

                    While Not islock

                        ' Wait for sqlloader
                        timer = Stopwatch.StartNew()
                        System.Threading.Thread.Sleep(500)
                        timer.Stop()
                        islock = VerifyLog(files + ".log")
                    End While

                    ' Encoding.Default is the system code page, which is used to decode the
                    ' loader's log text.
                    Dim objReader As New System.IO.StreamReader(files + ".log", System.Text.Encoding.Default)

                    texto = objReader.ReadToEnd
                    objReader.Close()
                    objReader.Dispose()

                    If System.IO.File.Exists(files + ".bad") Then
                        bad = True
                    End If

                Catch ex As Exception
                    Throw
                End Try

            Else
                ' No log file after the extra wait means the loader produced no output, so a
                ' resource message is shown instead.
                textoErrorLog = GetResxMessage("TmtOwnersTplNotLogLbl")
            End If

        Catch ex As Exception
            ' Any failure, including those rethrown from the inner block, ends up as the displayed
            ' text.
            textoErrorLog = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Opening a reader throws while the file is missing or held by another process, so a
    ''' successful open is taken as the log being finished.
    ''' </summary>
    Private Function VerifyLog(path As String) As Boolean
        Try
            Using objReader As New System.IO.StreamReader(path, System.Text.Encoding.Default)
                Return True
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub ExecCommand(ByVal Command As String, ByVal QtyLines As Long, Path As String, ByVal UserId As String)
        Using proc As New Process
            Dim FileName = "CMD.EXE"
            'Define the maximun timeout for the process is 70 miliseconds by line de data
            Dim Timeout = (70 * QtyLines)
            proc.StartInfo = New ProcessStartInfo(FileName)
            proc.StartInfo.Arguments = "/c " + Command
            proc.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            proc.StartInfo.CreateNoWindow = True
            proc.StartInfo.RedirectStandardOutput = True
            proc.StartInfo.RedirectStandardError = True
            proc.StartInfo.RedirectStandardInput = True
            proc.StartInfo.UseShellExecute = False
            proc.StartInfo.WorkingDirectory = Path
            proc.Start()
            ' Closing standard input after the single line ends the input the loader can read.
            proc.StandardInput.WriteLine(UserId)
            proc.StandardInput.Close()
            ' Output and error are read asynchronously so the child cannot block on full pipes,
            ' and with no handler attached here the lines are discarded.
            proc.BeginOutputReadLine()
            proc.BeginErrorReadLine()
            ' With QtyLines passed as 0, this call waits until the loader exits. With 1000 lines
            ' it would wait up to 70000 ms. The log polling in ExecuteSqlLoader waits for the log
            ' to be released.
            If Timeout > 0 Then
                proc.WaitForExit(CInt(Timeout))
            Else
                proc.WaitForExit()
            End If
            proc.Close()
            Dim timer As Stopwatch = Stopwatch.StartNew()
            ' A fixed one-second pause after the process ends, before ExecuteSqlLoader looks for
            ' the log.
            System.Threading.Thread.Sleep(1000)
            timer.Stop()
        End Using
    End Sub

    Private Sub BtnViewBadFile_Click(sender As Object, e As EventArgs) Handles BtnViewBadFile.Click
        If File.Exists(files + ".bad") Then
            System.Diagnostics.Process.Start("notepad.exe", files + ".bad")
        End If
    End Sub

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    Sub StartWorker1()
        ' Guards against starting a second load while one is still running.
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
        textoErrorLog = String.Empty
        BackgroundWorker1.RunWorkerAsync()
        ' The parent must be InterfaceItemsLocationMDI or CType throws, and its Back and Next
        ' buttons stay disabled until RunWorkerCompleted.
        Dim frm = CType(Me.ParentForm, InterfaceItemsLocationMDI)
        frm.BtnBack.Enabled = False
        frm.BtnNext.Enabled = False
    End Sub
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object,
    ByVal e As System.ComponentModel.DoWorkEventArgs) _
    Handles BackgroundWorker1.DoWork
        ' Exceptions are swallowed here because ExecuteSqlLoader already records failures in
        ' textoErrorLog.
        Try
            ExecuteSqlLoader()
        Catch
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try

            LoadingCircle1.Visible = False
            LoadingCircle1.Active = False
            ' Runs on the UI thread after the worker finishes, so reading the shared fields here
            ' sees the worker's final values.
            TxtLog.Text = IIf(Not String.IsNullOrEmpty(textoErrorLog), textoErrorLog, texto)
            ' Moving the caret to the end scrolls the box to the last log lines.
            TxtLog.SelectionStart = TxtLog.TextLength
            TxtLog.ScrollToCaret()
            Dim frm = CType(Me.ParentForm, InterfaceItemsLocationMDI)
            frm.BtnBack.Enabled = True
            frm.BtnNext.Enabled = True
            BtnViewBadFile.Visible = Me.bad
            BtnViewBadFile.Enabled = Me.bad
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
