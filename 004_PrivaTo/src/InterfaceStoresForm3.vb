''' <summary>
''' Imports the rows of a prepared DataTable as store records on a background worker, showing
''' progress counters while it runs. The caller constructs the form with a security context, calls
''' Initialize with a hashtable holding the table under "table", then calls Show, which starts the
''' worker. DoWork walks the rows and creates a record for each row whose PERMITIDO value matches a
''' localized string, counting every other row as skipped. The counters and error log are fields
''' shared with ProgressChanged, which copies them to labels. RunWorkerCompleted reports
''' cancellation, error or completion, and ValidateConstrains refuses while the worker is still
''' running.
''' </summary>
Public Class InterfaceStoresForm3

    'Parameters to Initialize the process
    Private ctx As FensaLia.SecurityContext
    Private Context As ContextMaintenance
    Private Parameters As New Hashtable
    Public t As DataTable
    Private TmtStoresDao As TmtStoresDao

    ''' <summary>
    ''' Must run before Show, because StartProcess and DoWork read t, Context and TmtStoresDao,
    ''' which are only assigned here.
    ''' </summary>
    Public Sub Initialize(ByRef _ctx As FensaLia.SecurityContext, ByRef _Parameters As Hashtable)
        ctx = _ctx
        Parameters = _Parameters
        t = Parameters("table")
        SetResources()
        Context = New ContextMaintenance
        TmtStoresDao = New TmtStoresDao(Context)
    End Sub

    Private Sub SetResources()
        'I18N
        Using Store As New Resources.ResXResourceSet(My.Resources.langFile)
            Text = Store.GetString("TmtStoresInterfaceNameFrm")
            BtnCancelProcess.Text = Store.GetString("AppCancelBtn")
            GrpInfoProcess.Text = Store.GetString("TmtInterfaceInfoProcessGrp")
            LblTSelect.Text = Store.GetString("TmtInterfaceLblTSelectLbl")
            LblTProcess.Text = Store.GetString("TmtInterfaceTProcessLbl")
            LblTRight.Text = Store.GetString("TmtInterfaceTRightLbl")
            LblTErrors.Text = Store.GetString("TmtInterfaceTErrorsLbl")
            LblTOmits.Text = Store.GetString("TmtInterfaceTOmitsLbl")
            LblLogs.Text = Store.GetString("TmtInterfaceLogsLbl")
        End Using
    End Sub

    Private log As String = ""
    Private rprocess As Integer = 0
    Private rOk As Integer = 0
    Private rwErrors As Integer = 0
    Private rSkip As Integer = 0
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx
    End Sub

    ''' <summary>
    ''' Activated and Load both maximize the window, so it is maximized again each time the form
    ''' regains focus.
    ''' </summary>
    Private Sub InterfaceReposicionesForm3_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub InterfaceReposicionesForm3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Only requests cancellation, and DoWork checks for it at the start of each row, so a row
    ''' already being saved still finishes.
    ''' </summary>
    Private Sub BtnCancelProcess_Click(sender As Object, e As EventArgs) Handles BtnCancelProcess.Click
        If BackgroundWorker1.WorkerSupportsCancellation Then
            ' Cancel the asynchronous operation.
            BackgroundWorker1.CancelAsync()
        End If
    End Sub

    ''' <summary>
    ''' Shadows rather than overrides the base Show, so calling Show through a plain Form reference
    ''' displays the form without starting the import.
    ''' </summary>
    Public Shadows Sub Show()
        MyBase.Show()
        StartProcess()
    End Sub

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Public Sub StartProcess()
        BackgroundWorker1.WorkerSupportsCancellation = True
        BackgroundWorker1.WorkerReportsProgress = True
        ' A second call while the worker is busy does nothing. The labels can be set after
        ' RunWorkerAsync because ProgressChanged and RunWorkerCompleted run on the UI thread and
        ' cannot run until this method returns.
        If BackgroundWorker1.IsBusy <> True Then
            ' Start the asynchronous operation.
            Me.BackgroundWorker1.RunWorkerAsync()
            ProgressBar1.Maximum = 100
            LblNoRegSeleccionados.Text = t.Rows.Count
            LblProgress.Text = "0%"
        End If
    End Sub

    ''' <summary>
    ''' The error log and panel are shown only once at least one row has failed.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
        LblProgress.Text = e.ProgressPercentage.ToString & "%"
        LblNoRegProcesados.Text = rprocess
        LblNoRegCorrectos.Text = rOk
        LblNoRegWErrors.Text = rwErrors
        LblNoRegOmitidos.Text = rSkip
        If rwErrors >= 1 Then
            TxtLog.Text = log
            PanelErrors.Visible = True 'MostrarErrores
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            Dim CurrentDate = Util.GetCurrentDate(Context)
            ' The sequence is incremented before each row, including skipped and failed ones, so
            ' with a start of 500 and three rows the numbers used are 501, 502 and 503.
            Dim MAXSEQ As Long = TmtStoresDao.RangeSeq(t.Rows.Count)
            For Each r As DataRow In t.Rows
                Try
                    MAXSEQ += 1 'Autoincrement Seq 
                    'BD Resource
                    Using Bucket = New Resources.ResXResourceSet(My.Resources.langFile)
                        ' Exit For leaves the Using block, so the resource set is still disposed
                        ' on cancellation.
                        If BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Exit For
                        End If
                        If r("PERMITIDO") = Bucket.GetString("TmtStoresInterfaceAllowedAlert") Then
                            Dim STR As New TMT_STORES
                            'Setup the object
                            STR = New TMT_STORES
                            STR.STR_NAME = r("NOMBRE")
                            STR.STR_CUSTOMER_ID = r("CUSTOMER_ID")
                            STR.STR_CITY_ID = r("CITY_ID")
                            STR.STR_CODE = r("CODIGO")
                            ' Optional columns are copied only when they hold a value, and the
                            ' other properties keep their defaults.
                            If Not r("CONTACTO") Is DBNull.Value Then STR.STR_CONTACT = r("CONTACTO")
                            If Not r("DIRECCION") Is DBNull.Value Then STR.STR_ADDRESS = r("DIRECCION")
                            If Not r("TELEFONO_1") Is DBNull.Value Then STR.STR_PHONE1 = r("TELEFONO_1")
                            If Not r("TELEFONO_2") Is DBNull.Value Then STR.STR_PHONE2 = r("TELEFONO_2")
                            If Not r("CORREO_ELECTRONICO") Is DBNull.Value Then STR.STR_EMAIL = r("CORREO_ELECTRONICO")
                            If Not r("EAN_13") Is DBNull.Value Then STR.STR_EAN13 = r("EAN_13")
                            TmtStoresDao.CreateMassive(STR, ctx.UserName, MAXSEQ, CurrentDate)
                            ' Each store is saved on its own, so a failure affects only the
                            ' current row.
                            Context.SaveChanges()
                            ' The check runs before rOk is incremented, so the context is replaced
                            ' after the first saved row (rOk is 0) and then after every hundredth.
                            If rOk Mod 100 = 0 Then
                                Context = New ContextMaintenance
                                TmtStoresDao = New TmtStoresDao(Context)
                                GC.Collect()
                            End If
                            rOk += 1
                        Else
                            rSkip += 1
                        End If
                    End Using
                Catch ex As Exception
                    ' On failure the row is counted and logged, and a new context and DAO are
                    ' created so the next row starts on fresh ones.
                    rwErrors += 1
                    log &= Now.ToShortTimeString & ": " & ex.Message & vbNewLine & vbNewLine
                    Context = New ContextMaintenance
                    TmtStoresDao = New TmtStoresDao(Context)
                End Try
                ' Uses rprocess before it is incremented, and the division is floating point,
                ' rounded to an Integer. With three rows the reports are 0, 33 and 67, so 100 is
                ' never reported here.
                BackgroundWorker1.ReportProgress(((rprocess * 100) / t.Rows.Count))
                rprocess += 1
            Next
        Catch ex As Exception
            ' Catches failures outside the per-row handler, such as reading the date or the
            ' sequence range. It is rethrown so RunWorkerCompleted receives it in e.Error.
            log &= Now.ToShortTimeString & ": " & ex.Message & vbNewLine & vbNewLine
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Only a successful run hides the process panel, while cancellation or an error keeps it
    ''' visible and disables the cancel button.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Using re = New Resources.ResXResourceSet(My.Resources.langFile)
            If e.Cancelled Then
                LblProgress.Text = re.GetString("TmtInterfaceCancelProcessAlert")
                BtnCancelProcess.Enabled = False
            ElseIf Not e.Error Is Nothing Then
                LblProgress.Text = re.GetString("TmtInterfaceErrorAlert") & e.Error.Message
                BtnCancelProcess.Enabled = False
            Else
                LblProgress.Text = re.GetString("TmtInterfaceEndProcessAlert")
                PanelProcess.Visible = False
            End If
        End Using
    End Sub

    '''Validate the form before closed
    Public Function ValidateConstrains() As Boolean
        ' While the worker is busy it shows a warning and returns False.
        If BackgroundWorker1.IsBusy Then
            Using Bucket = New Resources.ResXResourceSet(My.Resources.langFile)
                MessageBox.Show(Bucket.GetString("TmtInterfaceWaitEndProcessAlert"), Bucket.GetString("TmtInterfaceWaitAlert"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End Using
            Return False
        Else
            Return True
        End If
    End Function
End Class
