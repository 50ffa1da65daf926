' Imports a table of customer rows into customer records on a background worker, while the form
' shows counts, progress and an error log. Initialize supplies the security context and the table
' and builds the data context and DAO, so it has to run before Show, which displays the form and
' starts the worker. DoWork turns each allowed row into a customer record and saves it at once,
' updating counters and a log that the ProgressChanged handler copies into labels on the UI
' thread. RunWorkerCompleted reports whether the run finished, was cancelled or failed.
Imports System.ComponentModel

Public Class InterfaceCustomersForm3
    Private ctx As FensaLia.SecurityContext
    Dim Context As ContextMaintenance
    Private Parameters As New Hashtable
    Public t As DataTable
    Private TmtCustomersDao As TmtCustomersDao

    ''' <summary>
    ''' Reads the rows to import from the "table" entry of the parameters. Creates the first context
    ''' and DAO, which DoWork later replaces.
    ''' </summary>
    Public Sub Initialize(ByRef _ctx As FensaLia.SecurityContext, ByRef _Parameters As Hashtable)
        ctx = _ctx
        Parameters = _Parameters
        t = Parameters("table")
        SetResources()
        Context = New ContextMaintenance
        TmtCustomersDao = New TmtCustomersDao(Context)
    End Sub

    ''' <summary>
    ''' Loads every caption from the language resource file.
    ''' </summary>
    Private Sub SetResources()
        Using _Res As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = _Res.GetString("TmtCustomersInterfaceNameFrm")

            BtnCancelProcess.Text = _Res.GetString("AppCancelBtn")

            GrpInfoProcess.Text = _Res.GetString("TmtInterfaceInfoProcessGrp")
            LblTSelect.Text = _Res.GetString("TmtInterfaceLblTSelectLbl")
            LblTProcess.Text = _Res.GetString("TmtInterfaceTProcessLbl")
            LblTRight.Text = _Res.GetString("TmtInterfaceTRightLbl")
            LblTErrors.Text = _Res.GetString("TmtInterfaceTErrorsLbl")
            LblTOmits.Text = _Res.GetString("TmtInterfaceTOmitsLbl")
            LblLogs.Text = _Res.GetString("TmtInterfaceLogsLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Stores only the security context; the table and DAO still come from Initialize.
    ''' </summary>
    Sub New(ByRef _ctx As FensaLia.SecurityContext)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ctx = _ctx
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub

    Private Sub InterfaceReposicionesForm3_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub InterfaceReposicionesForm3_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Only requests cancellation. DoWork sees the request at the start of the next row, so the
    ''' current row still finishes.
    ''' </summary>
    Private Sub BtnCancelProcess_Click(sender As Object, e As EventArgs) Handles BtnCancelProcess.Click
        If BackgroundWorker1.WorkerSupportsCancellation Then BackgroundWorker1.CancelAsync()
    End Sub

    ''' <summary>
    ''' Hides the base Show so that showing the form also starts the import.
    ''' </summary>
    Public Shadows Sub Show()
        MyBase.Show()
        StartProcess()
    End Sub

    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    Public Sub StartProcess()
        BackGroundWorker1.WorkerSupportsCancellation = True
        BackGroundWorker1.WorkerReportsProgress = True

        ' A second call while the worker is running does nothing.
        If (BackgroundWorker1.IsBusy <> True) Then
            ' Start the asynchronous operation.
            BackgroundWorker1.RunWorkerAsync()
            ProgressBar1.Maximum = 100
            LblNoRegSeleccionados.Text = t.Rows.Count
            LblProgress.Text = "0%"
        End If
    End Sub

    ''' <summary>
    ''' Written by DoWork and read by ProgressChanged to fill the labels and the log box.
    ''' </summary>
    Dim log As String = ""
    Dim rprocess As Integer = 0
    Dim rOk As Integer = 0
    Dim rwErrors As Integer = 0
    Dim rSkip As Integer = 0

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
        LblProgress.Text = e.ProgressPercentage.ToString + "%"
        LblNoRegProcesados.Text = rprocess
        LblNoRegCorrectos.Text = rOk
        LblNoRegWErrors.Text = rwErrors
        LblNoRegOmitidos.Text = rSkip
        ' The log box and error panel appear only once at least one row has failed.
        If rwErrors >= 1 Then
            TxtLog.Text = log
            PanelErrors.Visible = True
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            Dim RightDateTime = Util.GetCurrentDate(Context)
            ' RangeSeq is given the row count and returns a starting number. Each row adds one
            ' before it is used, so a start of 500 with three rows gives 501, 502 and 503. Skipped
            ' and failed rows also use up a number.
            Dim No_Seq As Long = TmtCustomersDao.RangeSeq(t.Rows.Count)

            ' With an empty table this loop never runs and no progress is reported.
            For Each workRow As DataRow In t.Rows
                Try
                    No_Seq = No_Seq + 1
                    Dim r As New TMT_CUSTOMERS
                    Using _Res As New Resources.ResXResourceSet(My.Resources.langFile)
                        ' Cancellation is checked once per row, before any data is read from that
                        ' row.
                        If BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Exit For
                        Else
                            ' A row is imported only when its PERMITIDO value equals the localized
                            ' "allowed" text. Any other value is counted as skipped.
                            If workRow("PERMITIDO") = _Res.GetString("TmtItemsInterfaceAllowedAlert") Then
                                Dim customer_ As New TMT_CUSTOMERS

                                customer_.CST_UID = workRow("NIT")
                                customer_.CST_NAME = workRow("NOMBRE")
                                customer_.CST_CITY_ID = workRow("CITY_ID")
                                customer_.CST_STATE = workRow("ESTADO")
                                customer_.CST_OWNER_ID = ctx.Owner.OWN_ID

                                ' The optional columns are copied only when they are not DBNull,
                                ' so missing values leave the record's fields unset.
                                If workRow("CONTACTO") IsNot DBNull.Value Then customer_.CST_CONTACT = workRow("CONTACTO")

                                If workRow("DIRECCION") IsNot DBNull.Value Then customer_.CST_ADDRESS = workRow("DIRECCION")

                                If workRow("TELEFONO_1") IsNot DBNull.Value Then customer_.CST_PHONE1 = workRow("TELEFONO_1")

                                If workRow("TELEFONO_2") IsNot DBNull.Value Then customer_.CST_PHONE2 = workRow("TELEFONO_2")

                                If workRow("CORREO_ELECTRONICO") IsNot DBNull.Value Then customer_.CST_EMAIL = workRow("CORREO_ELECTRONICO")

                                If workRow("CODIGO") IsNot DBNull.Value Then customer_.CST_CODE = workRow("CODIGO")

                                If workRow("EAN_13") IsNot DBNull.Value Then customer_.CST_EAN13 = workRow("EAN_13")

                                customer_.CST_EDIFACT = "N"

                                ' Each customer is saved on its own, so an exception affects only
                                ' the current row.
                                TmtCustomersDao.CreateMassive(customer_, ctx.UserName, No_Seq, RightDateTime)
                                Context.SaveChanges()
                                ' The check runs before rOk is incremented. The context and DAO
                                ' are therefore rebuilt right after the first saved row and then
                                ' after every hundredth, such as rOk 0, 100 and 200.
                                If rOk Mod 100 = 0 Then
                                    Context = New ContextMaintenance
                                    TmtCustomersDao = New TmtCustomersDao(Context)
                                    GC.Collect()
                                End If

                                rOk += 1
                            Else
                                rSkip += 1
                            End If
                        End If
                    End Using
                Catch ex As Exception
                    ' After a failed row the context and DAO are replaced, so later rows do not
                    ' run on the context that threw.
                    rwErrors += 1
                    log += Now.ToShortTimeString + ": " + ex.Message + vbLf + vbLf
                    Context = New ContextMaintenance
                    TmtCustomersDao = New TmtCustomersDao(Context)
                End Try
                ' The percentage is based on rows handled before this one. For 4 rows the reports
                ' are 0, 25, 50 and 75.
                BackgroundWorker1.ReportProgress(rprocess * 100 / t.Rows.Count)
                rprocess += 1
            Next
        Catch ex As Exception
            ' Failures before the loop, such as the date or sequence lookup, are logged and
            ' rethrown. rwErrors stays 0, so the error panel is not shown. e.Error is set.
            log += Now.ToShortTimeString + ": " + ex.Message + vbLf + vbLf
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Picks one of three outcomes. On cancellation or error the cancel button is disabled; on
    ''' success the progress panel is hidden.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Using _Res As New Resources.ResXResourceSet(My.Resources.langFile)
            If e.Cancelled Then
                LblProgress.Text = _Res.GetString("TmtInterfaceCancelProcessAlert")
                BtnCancelProcess.Enabled = False
            Else
                ' e.Error holds the exception rethrown from DoWork, and its message is added after
                ' the localized prefix.
                If e.Error IsNot Nothing Then
                    LblProgress.Text = _Res.GetString("TmtInterfaceErrorAlert") + e.Error.Message
                    BtnCancelProcess.Enabled = False
                Else
                    LblProgress.Text = _Res.GetString("TmtInterfaceEndProcessAlert")
                    PanelProcess.Visible = False
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' While the worker is busy, shows a warning and returns False; otherwise returns True.
    ''' </summary>
    Public Function ValidateConstrains() As Boolean
        If BackgroundWorker1.IsBusy Then
            Using _Res As New Resources.ResXResourceSet(My.Resources.langFile)
                MessageBox.Show(_Res.GetString("TmtInterfaceWaitEndProcessAlert"), _Res.GetString("TmtInterfaceWaitAlert"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End Using
            Return False
        End If
        Return True
    End Function
End Class
