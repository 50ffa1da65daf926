' Runs the SQLLDR bulk loader for one user's inventory file on a background worker, then shows the
' loader's log in this wizard step. Initialize stores the context and Uid, then starts the worker,
' whose DoWork calls ExecuteSqlLoader to build the file paths from Uid, run the loader through
' CMD, wait until the log can be opened and read it. The fields files, texto, textoErrorLog and
' bad are written on the worker thread and read on the UI thread in RunWorkerCompleted. Uid must
' be set before StartWorker1, because every file path is derived from it.
Imports System.IO
Imports System.Threading
Imports System.Text
Public Class InterfaceItemsIBForm3
    Private ctx As FensaLia.SecurityContext
    Private Uid As String
    ''' <summary>
    ''' Base path without extension; the .log, .bad and .csv names are all built from it.
    ''' </summary>
    Dim files As String
    Dim texto As String
    ''' <summary>
    ''' When not empty, this message is shown instead of the log text.
    ''' </summary>
    Dim textoErrorLog As String = String.Empty
    Dim bad As Boolean = False

#Region "Call from the parent form"
    Public Sub Initialize(ByRef _ctx As FensaLia.SecurityContext, ByVal Uid As String)
        ctx = _ctx
        Me.Uid = Uid
        ' Uid is assigned first because the worker builds its file names from it.
        StartWorker1()
        BtnViewBadFile.Enabled = File.Exists(files & ".bad")
        SetResources()
    End Sub
#End Region

    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtItemsInterfaceNameFrm")
        BtnViewBadFile.Text = Util.GetResxMessage("TmtInterface3ShowBadBtn")
        GrpInfoProcess.Text = Util.GetResxMessage("TmtInterface3Step3Grb")
    End Sub

    ''' <summary>
    ''' Uid is not set here; Initialize must be called before the load can run.
    ''' </summary>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx
        TxtLog.Text = String.Empty
    End Sub

    Private Sub ExecuteSqlLoader()
        Try
            Dim textoLocal As String = String.Empty
            Dim dirFile = Directory.GetCurrentDirectory() & "\Resources\invt_inventory.ctl"
            ' Example: Uid "u1" gives ...\Temp\invt_inventory_u1, so the loader reads
            ' invt_inventory_u1.csv.
            files = Directory.GetCurrentDirectory() & "\Temp\invt_inventory_" & Uid
            Dim qtyLines As Int64 = 0
            ' The settings below are read only after the configuration is loaded.
            AppModule.InitializeAppConfiguration()
            ' The userid goes to the loader's standard input, not onto its command line.
            Dim myUserId = AppConfiguration.Settings("NodeUserName").Trim() & "/" & AppConfiguration.Settings("NodePassword").Trim() & "@//" & AppConfiguration.Settings("NodeHost").Trim() & ":" & AppConfiguration.Settings("NodePort").Trim() & "/" & AppConfiguration.Settings("NodeServiceName").Trim()
            ' Placeholder {1} is used three times, so the log, bad and data files share one base
            ' path.
            Dim mySqlldr = "SQLLDR CONTROL='{0}' LOG='{1}.log' BAD='{1}.bad' DATA='{1}.csv'"
            Dim myCommand As String = String.Format(mySqlldr, dirFile, files)

            ' Old log and bad files are removed so that any file found afterwards comes from this
            ' run.
            If File.Exists(files & ".log") Then File.Delete(files & ".log")
            If File.Exists(files & ".bad") Then File.Delete(files & ".bad")
            bad = False
            ExecCommand(myCommand, qtyLines, Directory.GetCurrentDirectory & "\Temp\", myUserId)
            Dim sw = System.Diagnostics.Stopwatch.StartNew
            Thread.Sleep(CInt(0))
            sw.Stop()
            'De todas maneras verificar que exista el .log
            If Not File.Exists(files & ".log") Then
                sw = System.Diagnostics.Stopwatch.StartNew
                Thread.Sleep(CInt(2000))
                sw.Stop()
            End If
            ' VerifyLog is polled every 500 ms until the log opens, with no limit on the number of
            ' tries.
            If File.Exists(files & ".log") Then
                Dim vc As Boolean
                Try
                    vc = VerifyLog(files & ".log")
                    While vc = False
                        sw = System.Diagnostics.Stopwatch.StartNew
                        Thread.Sleep(CInt(500))
                        sw.Stop()
                        vc = VerifyLog(files & ".log")
                    End While
                    Dim sr As StreamReader = New StreamReader(files & ".log", Encoding.Default)
                    texto = sr.ReadToEnd
                    sr.Close()
                    sr.Dispose()
                    ' The loader writes a .bad file for rejected records, so its presence marks a
                    ' partial load.
                    If File.Exists(files & ".bad") Then bad = True
                Catch ex As Exception
                    ' Rethrown to the outer Catch, which stores the message in textoErrorLog for
                    ' display.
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
    ''' Returns True only if the file can be opened, so a failure here means it cannot yet be read;
    ''' the reader is closed straight away.
    ''' </summary>
    Private Function VerifyLog(ByVal path As String) As Boolean
        Try
            Dim sr As StreamReader = New StreamReader(path, Encoding.Default)
            sr.Dispose()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Runs the command through "CMD.EXE /c" in the Temp folder, with no window and all three
    ''' standard streams redirected.
    ''' </summary>
    Private Sub ExecCommand(ByVal Command As String, ByVal QtyLines As Int64, Path As String, UserId As String)
        Using extProcess = New Process
            Dim file = "CMD.EXE"
            ' TimeOut is 70 ms per input line. WaitForExit waits for the loader to end, so the
            ' log is complete when ExecuteSqlLoader reads it.
            Dim TimeOut As Int64 = 70 * QtyLines
            extProcess.StartInfo = New ProcessStartInfo(file)
            extProcess.StartInfo.Arguments = "/c " & Command
            extProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            extProcess.StartInfo.CreateNoWindow = True
            extProcess.StartInfo.RedirectStandardOutput = True
            extProcess.StartInfo.RedirectStandardError = True
            extProcess.StartInfo.RedirectStandardInput = True
            extProcess.StartInfo.UseShellExecute = False
            extProcess.StartInfo.WorkingDirectory = Path
            extProcess.Start()
            ' Closing standard input after the userid means the loader is sent no further input.
            extProcess.StandardInput.WriteLine(UserId)
            extProcess.StandardInput.Close()
            ' Asynchronous reads empty the output and error pipes; no handlers are attached, so
            ' that text is discarded.
            extProcess.BeginOutputReadLine()
            extProcess.BeginErrorReadLine()
            extProcess.WaitForExit()
            extProcess.Close()
            Dim sw = System.Diagnostics.Stopwatch.StartNew
            Thread.Sleep(CInt(1000))
            sw.Stop()
        End Using
    End Sub

    Private Sub BtnViewBadFile_Click(sender As Object, e As EventArgs) Handles BtnViewBadFile.Click
        Dim bad = (files & ".bad")
        If File.Exists(bad) Then
            ' Opens the rejected records in Notepad.
            System.Diagnostics.Process.Start("notepad.exe", bad)
        End If
    End Sub

#Region "Background Worker"
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    Public Sub StartWorker1()
        ' Guards against starting a second load while one is still running.
        If Me.BackgroundWorker1.IsBusy = True Then
            Exit Sub
        End If
        Me.LoadingCircle1.NumberSpoke = 90
        Me.LoadingCircle1.SpokeThickness = 3
        Me.LoadingCircle1.InnerCircleRadius = 20
        Me.LoadingCircle1.OuterCircleRadius = 25
        Me.LoadingCircle1.RotationSpeed = 10
        Me.LoadingCircle1.Visible = True
        Me.LoadingCircle1.Active = True
        'Se inicializa el proceso
        textoErrorLog = String.Empty
        Me.BackgroundWorker1.RunWorkerAsync()
        ' The form must be hosted with an InterfaceItemsIBMDI parent, or this cast fails; Back and
        ' Next stay disabled until the worker completes.
        Dim myForm = DirectCast(Me.ParentForm, InterfaceItemsIBMDI)
        myForm.BtnBack.Enabled = False
        myForm.BtnNext.Enabled = False
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Errors are not expected here, because ExecuteSqlLoader catches its own exceptions and
        ' reports them through textoErrorLog.
        Try
            ExecuteSqlLoader()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so the fields set by the worker can be shown in the controls here.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            LoadingCircle1.Visible = False
            LoadingCircle1.Active = False
            ' Example: if the log never appeared, textoErrorLog holds the resource message, and
            ' that message is shown instead of the log.
            TxtLog.Text = IIf(Not String.IsNullOrEmpty(textoErrorLog), textoErrorLog, texto)
            TxtLog.SelectionStart = TxtLog.TextLength
            TxtLog.ScrollToCaret()
            Dim myForm = DirectCast(Me.ParentForm, InterfaceItemsIBMDI)
            myForm.BtnBack.Enabled = True
            myForm.BtnNext.Enabled = True
            ' The button to view the bad file is shown only when this run produced one.
            BtnViewBadFile.Visible = bad
            BtnViewBadFile.Enabled = bad
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region
End Class
