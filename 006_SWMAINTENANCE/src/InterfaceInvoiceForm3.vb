' Runs an Oracle SQL*Loader import of a per-user invoice CSV on a background thread and shows the
' loader's log in the form. Initialize stores the context and user id and calls StartWorker1,
' which disables the parent MDI's navigation and starts the worker. DoWork calls ExecuteSqlLoader,
' which builds the sqlldr command, runs it through ExecCommand, waits for the .log file and reads
' it. RunWorkerCompleted then shows either the error text or the log, re-enables navigation and
' offers the bad-file button. The fields files, texto, textoErrorLog and bad carry results from
' the worker thread to the completion handler.
Imports System.Data.OracleClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Text
Imports SW_MTCE_OBJECTS
Imports PrivaTo.Controllers
Imports PrivaTo.Models
Imports FensaLia
Imports System.IO
Imports System.ComponentModel


Public Class InterfaceInvoiceForm3
    Private ctx As SecurityContext
    Private Uid, files, texto As String
    Private textoErrorLog As String = String.Empty
    ''' <summary>
    ''' Set True only when a .bad file exists after the run; it drives the bad-file button's
    ''' visibility and enabled state.
    ''' </summary>
    Dim bad As Boolean = False

    Private WithEvents BackgroundWorker1 As New BackgroundWorker

    Public Sub Initialize(ByRef _ctx As SecurityContext, ByVal Uid As String)
        ctx = _ctx
        Me.Uid = Uid
        StartWorker1()
        ' The button's final state is set again in RunWorkerCompleted from bad.
        BtnViewBadFile.Enabled = File.Exists(files & ".bad")
        SetResources()
    End Sub

    Private Sub SetResources()
        Text = Util.GetResxMessage("TmtItemsInterfaceNameFrm")
        BtnViewBadFile.Text = Util.GetResxMessage("TmtInterface3ShowBadBtn")
        GrpInfoProcess.Text = Util.GetResxMessage("TmtInterface3Step3Grb")
    End Sub

    Public Sub New(ByRef _ctx As SecurityContext)
        ' This call is required by the designer.
        InitializeComponent()
        ctx = _ctx
        TxtLog.Text = String.Empty
    End Sub

    Private Sub ExecuteSqlLoader()

        Dim result As String
        Dim Control As String

        Dim command As String
        Dim codigoUbicacion As String
        Dim log As Boolean

        Try
            result = String.Empty
            Control = Directory.GetCurrentDirectory() & "\Resources\tob_invoices.ctl"
            ' Base path without extension that the .csv, .log and .bad files share; for example,
            ' Uid "42" gives Temp\tob_invoices_42.csv, .log and .bad.
            files = Directory.GetCurrentDirectory() & "\Temp\tob_invoices_" & Uid
            Dim QuantityLines As Long = 0
            AppModule.InitializeAppConfiguration()

            ' The userid goes to the loader's standard input, not onto its command line.
            Dim userId As String = AppConfiguration.Settings("NodeUserName").Trim() & "/" &
                                  AppConfiguration.Settings("NodePassword").Trim() & "@//" &
                                  AppConfiguration.Settings("NodeHost").Trim() & ":" &
                                  AppConfiguration.Settings("NodePort").Trim() & "/" &
                                  AppConfiguration.Settings("NodeServiceName").Trim()
            ' {0} is the control file and {1} the shared base path; no userid is given here, so
            ' the loader reads it from standard input.
            command = "SQLLDR CONTROL='{0}' LOG='{1}.log' BAD='{1}.bad' DATA='{1}.csv'"

            codigoUbicacion = String.Format(command, Control, files)
            ' Old log and bad files are deleted so that any that exist afterwards come only from
            ' this run.
            If File.Exists(files & ".log") Then File.Delete(files & ".log")
            If File.Exists(files & ".bad") Then File.Delete(files & ".bad")
            bad = False
            ExecCommand(codigoUbicacion, QuantityLines, Directory.GetCurrentDirectory() + "\Temp\", userId)
            Dim stWatch As Stopwatch
            stWatch = Stopwatch.StartNew()
            Threading.Thread.Sleep(0)
            stWatch.Stop()
            ' If the log is not there yet, wait two seconds once before the final check.
            If (Not File.Exists(files + ".log")) Then
                stWatch = Stopwatch.StartNew()
                Threading.Thread.Sleep(2000)
                stWatch.Stop()
            End If
            If (File.Exists(files + ".log")) Then
                Try
                    log = VerifyLog(files + ".log")
                    ' Polls every 500 ms until the log can be opened for reading; there is no
                    ' limit on attempts.
                    Do While (Not log)
                        stWatch = Stopwatch.StartNew()
                        Threading.Thread.Sleep(500)
                        stWatch.Stop()
                        log = VerifyLog(files + ".log")
                    Loop

                    Dim strmReader As New System.IO.StreamReader(files + ".log", Encoding.Default)
                    texto = strmReader.ReadToEnd()
                    strmReader.Close()
                    strmReader.Dispose()

                    If (File.Exists(files & ".bad")) Then
                        bad = True
                    End If
                Catch ex As Exception
                    Throw
                End Try
            Else
                ' No log after the wait, so a resource message is shown instead of log text.
                textoErrorLog = Util.GetResxMessage("TmtOwnersTplNotLogLbl")
            End If
        Catch ex As Exception
            ' Any failure is reported through textoErrorLog, which RunWorkerCompleted shows in
            ' preference to texto.
            textoErrorLog = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the file can be opened for reading and False when opening throws, for
    ''' example while another process still holds it open.
    ''' </summary>
    Private Function VerifyLog(ByVal path As String) As Boolean
        Try
            Using log As New System.IO.StreamReader(path, Encoding.Default)
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Runs the command through cmd /c with a hidden window in the given working directory, then
    ''' writes UserId as one line to standard input and closes it so the child gets no further
    ''' input.
    ''' </summary>
    Private Sub ExecCommand(ByVal Command As String, ByVal QtyLines As Long, ByVal Path As String, ByVal UserId As String)
        ' create a new process info
        Using processInfo As New Process
            Dim comspec As String = "CMD.EXE"
            Dim totalByPass As Long = 70 * QtyLines
            ' set the process command
            processInfo.StartInfo = New ProcessStartInfo(comspec)
            processInfo.StartInfo.Arguments = "/c " & Command
            processInfo.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            processInfo.StartInfo.CreateNoWindow = True
            processInfo.StartInfo.RedirectStandardOutput = True
            processInfo.StartInfo.RedirectStandardError = True
            processInfo.StartInfo.RedirectStandardInput = True

            ' change the current process info to hidden (so we didnt need see the cmd.exe running)
            processInfo.StartInfo.UseShellExecute = False
            processInfo.StartInfo.WorkingDirectory = Path
            processInfo.Start()
            processInfo.StandardInput.WriteLine(UserId)
            processInfo.StandardInput.Close()
            processInfo.BeginErrorReadLine()
            ' Reading standard output to the end before WaitForExit keeps a full output pipe from
            ' blocking the child; standard error is read asynchronously.
            processInfo.StandardOutput.ReadToEnd()
            processInfo.WaitForExit()
            processInfo.Close()
            Dim stWatch As Stopwatch
            stWatch = Stopwatch.StartNew()
            ' Waits one more second after the process exits before returning.
            Threading.Thread.Sleep(1000)
            stWatch.Stop()
        End Using
    End Sub

    Private Sub BtnViewBadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnViewBadFile.Click
        If (File.Exists(files & ".bad")) Then
            Process.Start("notepad.exe", files + ".bad")
        End If
    End Sub

    Public Sub StartWorker1()
        ' A second call while a load is running is ignored.
        If BackgroundWorker1.IsBusy = True Then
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

        ' The parent form must be an InterfaceInvoiceMDI, or DirectCast throws; Back and Next stay
        ' disabled until the worker completes.
        Dim ilibi As InterfaceInvoiceMDI = DirectCast(ParentForm, InterfaceInvoiceMDI)
        ilibi.BtnBack.Enabled = False
        ilibi.BtnNext.Enabled = False
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ExecuteSqlLoader()
        Catch
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            LoadingCircle1.Visible = False
            LoadingCircle1.Active = False
            ' A non-empty textoErrorLog takes precedence over the log contents.
            Me.TxtLog.Text = IIf(Not String.IsNullOrEmpty(textoErrorLog), textoErrorLog, texto)
            ' Moving the caret to the end and scrolling there shows the last lines of the log.
            Me.TxtLog.SelectionStart = Me.TxtLog.TextLength
            Me.TxtLog.ScrollToCaret()
            Dim ilibi As InterfaceInvoiceMDI = DirectCast(ParentForm, InterfaceInvoiceMDI)
            ilibi.BtnBack.Enabled = True
            ilibi.BtnNext.Enabled = True
            BtnViewBadFile.Visible = bad
            BtnViewBadFile.Enabled = bad
        Catch ex As Exception
            Throw
        End Try
    End Sub
End Class
