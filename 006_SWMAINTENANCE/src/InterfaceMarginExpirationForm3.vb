' Runs the external SQLLDR loader on a background worker to load a CSV from the Temp folder into
' the database, then shows the loader's log and offers the rejected-rows file. Initialize starts
' the worker, DoWork calls ExecuteSqlLoader, and RunWorkerCompleted shows the result.
' ExecuteSqlLoader starts the process through ExecCommand, waits for a readable log and reads it.
' The fields files, texto, textoErrorLog and bad are written on the worker thread and read on the
' UI thread only in the completion handler. The parent form must be an
' InterfaceMarginExpirationMDI, whose Back and Next buttons are locked while the load runs.
Imports System.IO
Imports SW_MTCE_OBJECTS

Public Class InterfaceMarginExpirationForm3

#Region "Variables"

    Dim ctx As FensaLia.SecurityContext
    Dim Uid As String
    ''' <summary>
    ''' Base path without extension, shared by the .csv, .log and .bad files of one run; it is
    ''' assigned only inside ExecuteSqlLoader.
    ''' </summary>
    Dim files As String
    Dim texto As String
    ''' <summary>
    ''' When not empty, this text is shown instead of the log.
    ''' </summary>
    Dim textoErrorLog As String = String.Empty
    ''' <summary>
    ''' True when the last run left a .bad file, meaning the loader rejected rows.
    ''' </summary>
    Dim bad As Boolean = False

#End Region

#Region "Inicializar"
    ''' <summary>
    ''' Permite inicializar las Variables
    ''' </summary>
    ''' <param name="_ctx">SecurityContext</param>
    ''' <remarks>
    ''' </remarks>
    Public Sub Initialize(ByRef _ctx As FensaLia.SecurityContext, Uid As String)

        Me.ctx = _ctx
        Me.Uid = Uid
        Me.StartWorker1()
        ' This runs right after the worker starts, so files still holds the previous run's path or
        ' Nothing; RunWorkerCompleted sets the button again from bad.
        Me.BtnViewBadFile.Enabled = File.Exists(files & ".bad")

        SetResources()

    End Sub
    ''' <summary>
    ''' Permite inicializar los formularios MDI con los mensajes en el idioma local
    ''' </summary>
    Private Sub SetResources()

        Me.Text = Util.GetResxMessage("TmtItemsInterfaceNameFrm")
        Me.BtnViewBadFile.Text = Util.GetResxMessage("TmtInterface3ShowBadBtn")
        Me.GrpInfoProcess.Text = Util.GetResxMessage("TmtInterface3Step3Grb")

    End Sub
#End Region

#Region "Constructor"
    ''' <summary>
    ''' Constructor de la ventana
    ''' </summary>
    ''' <param name="_ctx">security context</param>
    ''' <remarks></remarks>
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        Me.ctx = _ctx
        Me.TxtLog.Text = String.Empty
    End Sub

#End Region

#Region "Execute SqlLoader"
    ''' <summary>
    ''' Carga los archivos al sistema
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ExecuteSqlLoader()
        Try
            Dim Command As String

            Dim control As String
            Dim row As String = String.Empty

            control = Directory.GetCurrentDirectory & "\Resources\expnmarginitems.ctl"
            ' The Uid keeps runs apart; with Uid "42" the base is Temp\expnmarginitems_42.
            files = Directory.GetCurrentDirectory & "\Temp\" & "expnmarginitems_" & Me.Uid

            Dim cont As Long = 0

            Call AppModule.InitializeAppConfiguration()
            ' Connect string is user/password@//host:port/service. It goes to the loader's standard
            ' input, not onto its command line.
            Dim UserId As String = AppConfiguration.Settings("NodeUserName").Trim & "/" & AppConfiguration.Settings("NodePassword").Trim _
            & "@//" & AppConfiguration.Settings("NodeHost").Trim _
            & ":" & AppConfiguration.Settings("NodePort").Trim _
            & "/" & AppConfiguration.Settings("NodeServiceName").Trim
            ' {1} is reused, so the log, bad and data files share one base name and differ only by
            ' extension.
            Command = String.Format("CONTROL='{0}' LOG='{1}.log' BAD='{1}.bad' DATA='{1}.csv'", control, files)

            ' Old log and bad files are deleted and bad is reset, so what exists afterwards comes
            ' only from this run.
            If File.Exists(files & ".log") Then File.Delete(files & ".log")
            If File.Exists(files & ".bad") Then File.Delete(files & ".bad")
            bad = False

            Call ExecCommand(Command, cont, Directory.GetCurrentDirectory & "\Temp\", UserId)

            Dim watch As Stopwatch
            watch = Stopwatch.StartNew()
            System.Threading.Thread.Sleep(0)
            watch.Stop()

            ' If the log has not appeared yet, the code waits once for two seconds before checking
            ' again.
            If Not File.Exists(files & ".log") Then
                watch = Stopwatch.StartNew()
                System.Threading.Thread.Sleep(2000)
                watch.Stop()
            End If


            If File.Exists(files & ".log") Then
                Dim logExplorer As StreamReader
                Try

                    ' Polls every 500 ms until VerifyLog can open the log, and keeps polling for
                    ' as long as it cannot.
                    While VerifyLog(files & ".log") = False
                        watch = Stopwatch.StartNew()
                        System.Threading.Thread.Sleep(500)
                        watch.Stop()
                    End While


                    logExplorer = New StreamReader(files & ".log", System.Text.Encoding.Default)
                    texto = logExplorer.ReadToEnd()
                    logExplorer.Close()
                    logExplorer.Dispose()

                    ' The loader's rejected rows go to the .bad file, so the file existing marks
                    ' the run as partly failed.
                    If File.Exists(files & ".bad") Then
                        bad = True
                    End If

                Catch ex As Exception
                    ' The rethrown exception is caught by the outer Catch, which stores its
                    ' message in textoErrorLog.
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
    ''' Returns True if the file can be opened for reading. Any exception, such as one raised while
    ''' the file is still locked, gives False.
    ''' </summary>
    Private Function VerifyLog(path As String) As Boolean

        Try
            Dim logExplorer As StreamReader
            logExplorer = New StreamReader(path, System.Text.Encoding.Default)
            logExplorer.Dispose()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    Private Sub ExecCommand(Command As String, QtyLines As Long, Path As String, UserId As String)

        Using sqlLdr As New System.Diagnostics.Process
            Dim cmd As String = "SQLLDR"
            ' ExecuteSqlLoader passes cont = 0, so timeout is 0 and the wait has no limit; a count
            ' of 100 would give 7000 ms.
            Dim timeout As Long = 70 * QtyLines
            sqlLdr.StartInfo = New ProcessStartInfo(cmd)
            sqlLdr.StartInfo.Arguments = Command
            sqlLdr.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            sqlLdr.StartInfo.CreateNoWindow = True
            sqlLdr.StartInfo.RedirectStandardOutput = True
            sqlLdr.StartInfo.RedirectStandardError = True
            sqlLdr.StartInfo.RedirectStandardInput = True
            sqlLdr.StartInfo.UseShellExecute = False
            sqlLdr.StartInfo.WorkingDirectory = Path
            sqlLdr.Start()
            sqlLdr.StandardInput.WriteLine(UserId)
            ' Closing standard input tells the loader the connect string is all the input it will
            ' get.
            sqlLdr.StandardInput.Close()
            ' Reading both redirected streams asynchronously drains them, so the child cannot
            ' stall on a full pipe. No handler in this class uses the lines.
            sqlLdr.BeginOutputReadLine()
            sqlLdr.BeginErrorReadLine()
            If timeout > 0 Then
                sqlLdr.WaitForExit(timeout)
            Else
                sqlLdr.WaitForExit()
            End If
            ' Close frees the Process object without ending the loader.
            sqlLdr.Close()

            Dim watch As Stopwatch
            watch = Stopwatch.StartNew()
            System.Threading.Thread.Sleep(1000)
            watch.Stop()

        End Using
    End Sub
    ''' <summary>
    ''' Permite abrir el bloc de notas
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnViewBadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnViewBadFile.Click
        If File.Exists(files & ".bad") Then
            Process.Start("notepad.exe", files & ".bad")
        End If
    End Sub

#End Region

#Region "BackgroundWorker1"

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    Public Sub StartWorker1()
        ' Prevents a second load from starting while one is still running.
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If

        Me.LoadingCircle1.NumberSpoke = 90
        Me.LoadingCircle1.SpokeThickness = 3
        Me.LoadingCircle1.InnerCircleRadius = 20
        Me.LoadingCircle1.OuterCircleRadius = 25
        Me.LoadingCircle1.RotationSpeed = 10

        LoadingCircle1.Visible = True
        LoadingCircle1.Active = True

        ' Cleared so an error from an earlier run is not shown for this one.
        textoErrorLog = String.Empty
        Me.BackgroundWorker1.RunWorkerAsync()


        ' DirectCast throws if the parent form is of another type. Navigation stays off until
        ' RunWorkerCompleted turns it back on.
        Dim p As InterfaceMarginExpirationMDI = DirectCast(Me.ParentForm, InterfaceMarginExpirationMDI)
        p.BtnBack.Enabled = False
        p.BtnNext.Enabled = False


    End Sub

    ''' <summary>
    ''' Exceptions are swallowed here; failures reach the user only through textoErrorLog.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try

            Call ExecuteSqlLoader()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try

            LoadingCircle1.Visible = False
            LoadingCircle1.Active = False

            ' Shows the error text when there is one, otherwise the log read from the loader.
            TxtLog.Text = IIf(Not String.IsNullOrEmpty(textoErrorLog), textoErrorLog, texto)
            ' Moves the caret to the end so the log's final summary is in view.
            TxtLog.SelectionStart = Me.TxtLog.TextLength
            TxtLog.ScrollToCaret()


            Dim p As InterfaceMarginExpirationMDI = DirectCast(Me.ParentForm, InterfaceMarginExpirationMDI)
            p.BtnBack.Enabled = True
            p.BtnNext.Enabled = True


            ' The button is shown only when rejected rows exist.
            Me.BtnViewBadFile.Visible = bad
            Me.BtnViewBadFile.Enabled = bad
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

End Class
