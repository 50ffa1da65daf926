' Runs an external SQLLDR bulk load of item codes on a background worker and shows the resulting
' log on the form. Initialize starts the worker, whose DoWork calls ExecuteSqlLoader, which in
' turn calls ExecCommand; RunWorkerCompleted then fills TxtLog and re-enables the buttons. The
' worker thread fills the shared fields files, texto and textoErrorLog, and the completed handler
' reads them on the UI thread. The parent InterfaceItemsCodeMDI has its Back and Next buttons
' disabled for the whole run.
Imports System.ComponentModel
Imports System.IO

Public Class InterfaceItemsCodeForm3
    ''' <summary>
    ''' Must be called once the form sits inside its InterfaceItemsCodeMDI parent, because
    ''' StartWorker1 casts ParentForm to that type.
    ''' </summary>
    Public Sub Initialize(ByRef _ctx As FensaLia.SecurityContext, Uid As String)
        Me.ctx = _ctx
        Me.Uid = Uid
        StartWorker1()
        BtnViewBadFile.Enabled = File.Exists(files + ".bad")
        SetResources()
    End Sub
    Private Sub SetResources()
        Text = Util.GetResxMessage("TmtItemsInterfaceNameFrm")
        BtnViewBadFile.Text = Util.GetResxMessage("TmtInterface3ShowBadBtn")
        GrpInfoProcess.Text = Util.GetResxMessage("TmtInterface3Step3Grb")
    End Sub
#Region "Declarations"
    Private ctx As FensaLia.SecurityContext
    Private Uid As String
    ''' <summary>
    ''' Base path without an extension; ".csv", ".log" and ".bad" are appended to it. For example,
    ''' Uid "42" gives the data file Temp\mntce_items_Eans_42.csv.
    ''' </summary>
    Private files As String
    Private texto As String
    ''' <summary>
    ''' When not empty, the completed handler shows this text instead of texto; StartWorker1 resets
    ''' it before each run.
    ''' </summary>
    Private textoErrorLog As String = String.Empty
    Dim WithEvents BackgroundWorker1 As New BackgroundWorker
#End Region

    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        ctx = _ctx

    End Sub

#Region "Module Structure"
    Private Sub ExecuteSqlLoader()
        Try
            '******VARIABLES
            Dim ctlFilePath = String.Empty
            ctlFilePath = System.IO.Directory.GetCurrentDirectory & "\Resources\" & "mntce_item_eans.ctl"
            files = System.IO.Directory.GetCurrentDirectory & "\Temp\" & "mntce_items_Eans_" & Uid

            Dim lngQtylines As Long = 0
            AppModule.InitializeAppConfiguration()
            ' Placeholder {1} is used three times, so the log, bad and data files all share the
            ' base name in files.
            Dim Command = String.Format("CONTROL='{0}' LOG='{1}.log' BAD='{1}.bad' DATA='{1}.csv'", ctlFilePath, files)
            ' The userid goes to the loader's standard input, not onto its command line.
            Dim UserId = AppConfiguration.Settings("NodeUserName").Trim() & "/" & AppConfiguration.Settings("NodePassword").Trim() & "@//" & AppConfiguration.Settings("NodeHost").Trim() & ":" & AppConfiguration.Settings("NodePort").Trim() & "/" & AppConfiguration.Settings("NodeServiceName").Trim()
            ' Old log and bad files are deleted first, so any that exist afterwards come from this
            ' run.
            If File.Exists(files + ".log") Then File.Delete(files + ".log")
            If File.Exists(files + ".bad") Then File.Delete(files + ".bad")
            ExecCommand(Command, lngQtylines, System.IO.Directory.GetCurrentDirectory & "\Temp\", UserId)
            Dim sw As Stopwatch = Stopwatch.StartNew()
            Threading.Thread.Sleep(0)
            sw.Stop()
            ' If the loader has not written a log yet, the code pauses 2 s once before the final
            ' check.
            If Not File.Exists(files + ".log") Then
                sw = Stopwatch.StartNew()
                Threading.Thread.Sleep(2000)
                sw.Stop()
            End If

            If File.Exists(files + ".log") Then
                Try
                    ' Polls every 500 ms until the log can be opened, with no upper limit on the
                    ' number of tries.
                    While Not VerifyLog(files + ".log")
                        sw = Stopwatch.StartNew()
                        Threading.Thread.Sleep(500)
                        sw.Stop()
                    End While
                    Dim sr As StreamReader
                    sr = New StreamReader(files + ".log", System.Text.Encoding.Default)
                    texto = sr.ReadToEnd()
                    sr.Close()
                    sr.Dispose()
                Catch ex As Exception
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
    ''' Returns True only if the file opens for reading; any exception, such as the loader still
    ''' holding the file, gives False.
    ''' </summary>
    Private Function VerifyLog(path As String) As Boolean
        Try
            Dim sr As StreamReader
            sr = New StreamReader(path, System.Text.Encoding.Default)
            sr.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' ExecuteSqlLoader always passes 0 for QtyLines, so the call takes the wait-until-exit branch.
    ''' </summary>
    Private Sub ExecCommand(Command As String, QtyLines As Long, Path As String, UserId As String)
        Using cmdPs As New Process
            Dim cmd As String = "SQLLDR"
            ' The wait is 70 ms per line, so 1,000 lines allow 70,000 ms. A count of 0 waits
            ' until the loader exits, and above about 30.6 million lines CInt overflows.
            Dim timeOut As Long = 70 * QtyLines
            cmdPs.StartInfo = New ProcessStartInfo(cmd)
            cmdPs.StartInfo.Arguments = Command
            cmdPs.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            cmdPs.StartInfo.CreateNoWindow = True
            cmdPs.StartInfo.RedirectStandardOutput = True
            cmdPs.StartInfo.RedirectStandardError = True
            cmdPs.StartInfo.RedirectStandardInput = True
            cmdPs.StartInfo.UseShellExecute = False
            cmdPs.StartInfo.WorkingDirectory = Path
            cmdPs.Start()
            ' Closing standard input after the one line marks the end of input for the loader's
            ' prompt.
            cmdPs.StandardInput.WriteLine(UserId)
            cmdPs.StandardInput.Close()
            ' Asynchronous reads keep the redirected output and error pipes moving while the code
            ' waits for the process.
            cmdPs.BeginOutputReadLine()
            cmdPs.BeginErrorReadLine()
            If timeOut <= 0 Then
                cmdPs.WaitForExit()
            Else
                cmdPs.WaitForExit(CInt(timeOut))
            End If
            cmdPs.Close()

            Dim sw As Stopwatch = Stopwatch.StartNew()
            Threading.Thread.Sleep(1000)
            sw.Stop()
        End Using

    End Sub

    Private Sub BtnViewBadFile_Click(sender As Object, e As EventArgs) Handles BtnViewBadFile.Click
        If File.Exists(files + ".bad") Then
            Process.Start("notepad.exe", files + ".bad")
        End If

    End Sub
    ''' <summary>
    ''' Returns early while a run is in progress, because RunWorkerAsync throws if the worker is
    ''' busy.
    ''' </summary>
    Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
            Return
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

        ' Back and Next stay disabled until RunWorkerCompleted turns them back on.
        Dim frmMdi As InterfaceItemsCodeMDI = CType(ParentForm, InterfaceItemsCodeMDI)
        frmMdi.BtnBack.Enabled = False
        frmMdi.BtnNext.Enabled = False
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ExecuteSqlLoader()
        Catch
        End Try
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            LoadingCircle1.Visible = False
            LoadingCircle1.Active = False
            ' Error text takes priority; the loader's log is shown only when textoErrorLog is
            ' empty.
            TxtLog.Text = IIf(Not String.IsNullOrEmpty(textoErrorLog), textoErrorLog, texto)
            ' Moving the caret to the end scrolls TxtLog to the last lines of the log.
            TxtLog.SelectionStart = TxtLog.TextLength
            TxtLog.ScrollToCaret()
            ' Checked again after the run, since the button at start reflects the state before the
            ' old bad file was deleted.
            BtnViewBadFile.Enabled = File.Exists(files + ".bad")
            Dim frmMdi As InterfaceItemsCodeMDI = CType(ParentForm, InterfaceItemsCodeMDI)
            frmMdi.BtnBack.Enabled = True
            frmMdi.BtnNext.Enabled = True

        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region


End Class
