' Runs a margin-item import for one upload identifier on a background thread, then shows how many
' rows were read, inserted and rejected, along with a per-line error log. The constructor must run
' before Initialize because it creates the service the worker uses. Initialize stores the context,
' identifier and selected count, translates the captions and starts the worker. DoWork passes
' InsertRows and ReadRows to the import and builds TextoLog from the log lines. RunWorkerCompleted
' then publishes those fields on the UI thread.
Imports TorreVo.Validadores
Imports MRG.Controls.UI
Imports System.Timers
Public Class InterfaceMarginExpirationForm4
    Private ctx As FensaLia.SecurityContext
    Private service As IService
    Private Uid As String
    Private InsertRows As Integer
    Private ReadRows As Integer
    Private TextoLog As String
    Private RegisterCount As Integer
#Region "Inicialización"
    Public Sub Initialize(ByRef _ctx As FensaLia.SecurityContext, ByVal Uid As String, ByVal CountRegister As String)
        ctx = _ctx
        Me.Uid = Uid
        LblSelected.Text = CountRegister
        ' Convert.ToInt32 throws on non-numeric text, and this happens after the label already
        ' shows the raw value.
        RegisterCount = Convert.ToInt32(CountRegister)
        SetResources()
        StartWorker1()
    End Sub
    Private Sub SetResources()
        ' Traducir controles del Formulario.
        Me.Text = Util.GetResxMessage("TmtItemsInterfaceNameFrm")
        GpvEventLog.Text = Util.GetResxMessage("TmtItemsInterface4EventLogGpb")
        LblProccessedRegister.Text = Util.GetResxMessage("TmtItemsInterface4ProccessedRegisterLbl")
        LblRightRegister.Text = Util.GetResxMessage("TmtItemsInterface4RightRegisterLbl")
        LblSelectedRegister.Text = Util.GetResxMessage("TmtItemsInterface4SelectedRegisterLbl")
        LblWrongRegister.Text = Util.GetResxMessage("TmtItemsInterface4WrongRegisterLbl")
    End Sub
    Public Sub New(ByRef _ctx As FensaLia.SecurityContext)
        InitializeComponent()
        ctx = _ctx
        service = New Service
        TxtEventLog.Text = String.Empty
    End Sub
#End Region
#Region "Sub-Process"
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is already running, so a repeated call is ignored
        ' instead.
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
        ' Needs the form to be hosted in an InterfaceMarginExpirationMDI. Next stays disabled
        ' until a successful completion re-enables it.
        Dim MDIParent As InterfaceMarginExpirationMDI = Me.ParentForm
        MDIParent.BtnNext.Enabled = False
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            TextoLog = String.Empty
            ' CDec fails on a non-numeric Uid, and that error surfaces as e.Error in
            ' RunWorkerCompleted.
            service.InterfaceExecuteImportMarginItems(CDec(Uid), ctx.UserName, InsertRows, ReadRows)
            For Each Line As VMT_LOADER_LOG_VO1 In service.InterfaceGetLogImportItems(CDec(Uid), ctx.UserName)
                TextoLog = TextoLog & "Linea <" & Line.ILDRG_LINE.ToString & ">" & ": " & Line.ILDRG_ERROR_MESSAGE & vbCrLf
            Next
        Catch ex As Exception
            ' The rethrow lets BackgroundWorker capture the exception into e.Error rather than
            ' losing it.
            Throw
        End Try
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            LoadingCircle1.Visible = False
            LoadingCircle1.Active = False
            ' Returning here leaves the result labels hidden and the parent's Next button
            ' disabled.
            If e.Error IsNot Nothing Then
                TorreVo.CCLUtilidades.ShowError(e.Error)
                Return
            End If
            LblProccessedRegister.Visible = True
            LblRightRegister.Visible = True
            LblWrongRegister.Visible = True
            LblProcess.Visible = True
            LblRight.Visible = True
            LblWrong.Visible = True
            LblRight.Text = InsertRows.ToString
            LblProcess.Text = ReadRows.ToString
            ' The wrong count is derived from the other two, so 120 read and 115 inserted shows 5.
            LblWrong.Text = (ReadRows - InsertRows).ToString
            TxtEventLog.Text = TextoLog
            ' Putting the caret at the end and scrolling keeps the newest log line visible.
            TxtEventLog.SelectionStart = TxtEventLog.TextLength
            TxtEventLog.ScrollToCaret()
            TxtEventLog.ReadOnly = True
            Dim MDIParent As InterfaceMarginExpirationMDI = Me.ParentForm
            MDIParent.BtnNext.Enabled = True
            ' Warns when more rows were inserted than were selected, for example 10 selected and
            ' 12 inserted.
            If RegisterCount < InsertRows Then
                MessageBox.Show(Util.GetResxMessage("TmtProductsInterfaceInventoryStep4Error"), Util.GetResxMessage("AppError"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region
End Class
