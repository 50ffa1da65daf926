' Runs a SQLLDR bulk load of an item UOM CSV file in the background and shows the loader's log on
' the form. Initialize stores the security context and Uid, then StartWorker1 disables the parent
' wizard's Back and Next buttons and starts BackgroundWorker1, whose DoWork calls
' ExecuteSqlLoader. ExecuteSqlLoader builds the file paths from Uid, runs the loader through
' ExecCommand, waits until the log can be opened and reads it into texto, or puts an error into
' textoErrorLog. RunWorkerCompleted then shows whichever text applies, re-enables navigation and
' lets the user open the .bad file of rejected rows.
Imports System.ComponentModel
Imports SW_MTCE_OBJECTS.Owners
Imports System.IO
Imports System.Text
Imports FensaLia
Imports SW_MTCE_OBJECTS
Imports Microsoft.VisualBasic.FileIO

Public Class InterfaceItemsUomsForm3

    Dim ctx As SecurityContext
    Private Uid As String
    ''' <summary>
    ''' Base path shared by the .csv, .log and .bad files of one run, without extension; it is set
    ''' by ExecuteSqlLoader on the worker thread.
    ''' </summary>
    Private files As String
    Private texto As String
    ''' <summary>
    ''' When this is not empty, the completion handler shows it instead of the loader log in texto.
    ''' </summary>
    Private textoErrorLog As String = String.Empty
    ''' <summary>
    ''' Uid must be stored before StartWorker1, because the worker builds every file name from it.
    ''' </summary>
    Sub Initialize(ByRef _ctx As SecurityContext, ByVal Uid As String)
        Me.ctx = _ctx
        Me.Uid = Uid

        StartWorker1()
        ' This check runs right after the worker starts, so the completion handler checks the .bad
        ' file again once the load is done.
        BtnViewBadFile.Enabled = System.IO.File.Exists(files & ".bad")
        SetResources()

    End Sub
    Private Sub SetResources()
        Me.Text = Util.GetResxMessage("TmtItemsInterfaceNameFrm")
        BtnViewBadFile.Text = Util.GetResxMessage("TmtInterface3ShowBadBtn")
        GrpInfoProcess.Text = Util.GetResxMessage("TmtInterface3Step3Grb")
    End Sub
    Public Sub New(ByRef _ctx As SecurityContext)

        InitializeComponent()
        Me.ctx = _ctx

    End Sub

    Private Sub ExecuteSqlLoader()
        Try

            ' Paths come from the current working directory, not the executable's folder, so the
            ' form depends on where the process was started.
            Dim ctlFile As String = System.IO.Directory.GetCurrentDirectory() & "\Resources\mntce_item_uoms.ctl"
            ' For example, Uid "42" gives <cwd>\Temp\mntce_item_uoms_42, so the loader reads
            ' mntce_item_uoms_42.csv and writes mntce_item_uoms_42.log and mntce_item_uoms_42.bad.
            files = System.IO.Directory.GetCurrentDirectory() & "\Temp\" & "mntce_item_uoms_" & Uid
            ' This is passed as QtyLines; ExecCommand waits for the loader to finish.
            Dim vars As Long = 0

            ' Configuration is loaded before the Node* settings are read below.
            AppModule.InitializeAppConfiguration()
            Dim command As String = String.Format("SQLLDR CONTROL='{0}' LOG='{1}.log' BAD='{1}.bad' DATA='{1}.csv'", ctlFile, files)
            ' The userid goes to the loader's standard input, not onto its command line.
            Dim userId As String = AppConfiguration.Settings("NodeUserName").Trim() & "/" & AppConfiguration.Settings("NodePassword").Trim() & "@//" & AppConfiguration.Settings("NodeHost").Trim() & ":" & AppConfiguration.Settings("NodePort").Trim() & "/" & AppConfiguration.Settings("NodeServiceName").Trim()
            ' Old log and bad files are deleted so that a file left by an earlier run is not read
            ' as this run's result; the log's presence below is taken as proof that the loader
            ' ran.
            If System.IO.File.Exists(files & ".log") Then System.IO.File.Delete(files & ".log")
            If System.IO.File.Exists(files & ".bad") Then System.IO.File.Delete(files & ".bad")
            ExecCommand(command, vars, System.IO.Directory.GetCurrentDirectory() & "\Temp\", userId)


            Dim watch1 = System.Diagnostics.Stopwatch.StartNew()
            System.Threading.Thread.Sleep(0)
            watch1.Stop()

            ' If no log has appeared, there is one extra 2-second wait before the run is treated
            ' as having produced no log.
            If Not System.IO.File.Exists(files & ".log") Then
                watch1 = System.Diagnostics.Stopwatch.StartNew()
                System.Threading.Thread.Sleep(2000)
                watch1.Stop()
            End If

            If System.IO.File.Exists(files & ".log") Then

                Try
                    Dim logOk As Boolean = VerifyLog(files & ".log")

                    ' VerifyLog is retried every 500 ms, with no upper limit, until the log can be
                    ' opened.
                    Do While Not logOk
                        watch1 = System.Diagnostics.Stopwatch.StartNew()
                        System.Threading.Thread.Sleep(500)
                        watch1.Stop()
                        logOk = VerifyLog(files & ".log")

                    Loop

                    Dim readerR As StreamReader = New StreamReader(files & ".log", Encoding.Default)
                    texto = readerR.ReadToEnd()
                    readerR.Close()
                    readerR.Dispose()

                Catch ex As Exception
                    ' The rethrow goes to the outer Catch, which puts the message into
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
    ''' Returns True if the file can be opened for reading and False if opening throws, for example
    ''' while another process still holds it.
    ''' </summary>
    Private Function VerifyLog(path As String) As Boolean
        Try
            Using readerR As StreamReader = New StreamReader(path, Encoding.Default)
                Return True
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Funcion para registrar los datos de sgp en sw.
    ''' </summary>
    ''' <param name="Command">Comando a ejecutar</param>
    ''' <param name="QtyLines">Cantidad de lineas de datos.</param>
    Private Sub ExecCommand(ByVal Command As String, ByVal QtyLines As Long,
                            ByVal Path As String, ByVal UserId As String)
        Using oProcess As New Process()

            ' The command goes through CMD.EXE /c, so SQLLDR is found through the PATH, and Temp
            ' is the working directory.
            Dim oStartInfo As New ProcessStartInfo("CMD.EXE")
            Dim fileProcess As Long = 70 * QtyLines
            'Establecemos los argumentos
            oStartInfo.Arguments = "/c " & Command
            'Indicamos que la salida la vamos a direccionar para ser gestionada
            oStartInfo.WindowStyle = ProcessWindowStyle.Hidden
            oStartInfo.CreateNoWindow = True
            'Hacer que nuestra ventana sea visible o no
            oStartInfo.RedirectStandardOutput = True
            oStartInfo.RedirectStandardError = True
            oStartInfo.RedirectStandardInput = True
            oStartInfo.UseShellExecute = False
            oStartInfo.WorkingDirectory = Path
            'Iniciamos el proceso
            oProcess.StartInfo = oStartInfo
            oProcess.Start()
            ' The connect string is written as the first input line, and closing stdin afterwards
            ' means the loader gets no further input after it.
            oProcess.StandardInput.WriteLine(UserId)
            oProcess.StandardInput.Close()
            ' Read the redirected output so the loader never blocks on a full pipe.
            oProcess.BeginOutputReadLine()
            oProcess.BeginErrorReadLine()
            ' Waits until the loader has finished and closed its log.
            oProcess.WaitForExit()
            oProcess.Close()


            ' Adds a 1-second pause after the process exits, before ExecuteSqlLoader looks for the
            ' log.
            Dim watch1 = System.Diagnostics.Stopwatch.StartNew()
            System.Threading.Thread.Sleep(1000)
            watch1.Stop()

        End Using
    End Sub

    Private Sub BtnViewBadFile_Click(sender As Object, e As EventArgs) Handles BtnViewBadFile.Click
        If System.IO.File.Exists(files & ".bad") Then
            ' Opens the rejected rows in Notepad; nothing happens if the load produced no .bad
            ' file.
            Process.Start("notepad.exe", files & ".bad")
        End If
    End Sub

    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach DoWork and RunWorkerCompleted to this
    ''' worker.
    ''' </summary>
    Private WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker = _
    New System.ComponentModel.BackgroundWorker

    Sub StartWorker1()
        ' If a run is still in progress, a second call does nothing, so the loader never runs
        ' twice at the same time.
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If
        'Configure the number of spokes, the spoke thickness and color
        'as well as the inner/outer radius of the LoadingCircle
        LoadingCircle1.NumberSpoke = 90
        LoadingCircle1.SpokeThickness = 3
        LoadingCircle1.InnerCircleRadius = 20
        LoadingCircle1.OuterCircleRadius = 25
        LoadingCircle1.RotationSpeed = 10
        LoadingCircle1.Visible = True
        'Start the animation and start the asychron
        'calculation
        LoadingCircle1.Active = True
        ' Clearing this stops an earlier error from hiding the log of the new run.
        textoErrorLog = String.Empty
        BackgroundWorker1.RunWorkerAsync()
        ' The form must be hosted in an InterfaceItemsUomMDI; otherwise DirectCast throws, and a
        ' missing parent makes the next line fail.
        Dim _parent As InterfaceItemsUomMDI = DirectCast(Me.ParentForm, InterfaceItemsUomMDI)
        _parent.BtnBack.Enabled = False
        _parent.BtnNext.Enabled = False
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, _
ByVal e As System.ComponentModel.DoWorkEventArgs) _
Handles BackgroundWorker1.DoWork
        Try
            ' ExecuteSqlLoader puts its own errors into textoErrorLog; anything else is dropped so
            ' the completion handler still re-enables navigation.
            ExecuteSqlLoader()
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' This runs on the UI thread, so it can update the controls and the parent buttons that the
    ''' worker must not touch.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, _
    ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
    Handles BackgroundWorker1.RunWorkerCompleted
        Try
            LoadingCircle1.Visible = False
            'Stop the animation of the LoadingCircle
            LoadingCircle1.Active = False

            ' An error message wins over the log text; texto is shown only when textoErrorLog is
            ' empty.
            TxtLog.Text = IIf(Not String.IsNullOrEmpty(textoErrorLog), textoErrorLog, texto)

            ' Moving the caret to the end scrolls to the loader's summary at the bottom of the
            ' log.
            TxtLog.SelectionStart = TxtLog.TextLength
            TxtLog.ScrollToCaret()
            BtnViewBadFile.Enabled = System.IO.File.Exists(files & ".bad")
            Dim _parent As InterfaceItemsUomMDI = DirectCast(Me.ParentForm, InterfaceItemsUomMDI)
            _parent.BtnBack.Enabled = True
            _parent.BtnNext.Enabled = True
        Catch ex As Exception
            Throw
        End Try

    End Sub
End Class
